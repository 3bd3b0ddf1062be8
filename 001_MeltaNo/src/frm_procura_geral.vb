''' <summary>
''' Runs one shared search popup whose mode comes from the global FormPrincipalVendas: product modes
''' search gw_produto, and client modes search gw_clientes. In Load, that mode fills the cboopcao
''' search options and builds the matching grid columns. Each change to txtcriterio runs a query
''' whose rows are copied into a new DataTable bound to GridControl1. Moving the focused row stores
''' its first cell in CodigoSelecionado. Confirming with F2, Enter on the grid, a double-click or
''' BarButtonItem4 calls CarregaProdutoSelecionado, which reads FormPrincipalVendas again to decide
''' which calling form gets the code or client data, so that variable must be set before the form
''' loads and must not change until it closes.
''' </summary>
Public Class frm_procura_geral
    ''' <summary>
    ''' Holds the first cell (the "Código" column in both product and client layouts) of the last
    ''' focused grid row, as text. It is reset to "" on every Load, so a confirm with no row ever
    ''' focused fails the IsNumeric checks in CarregaProdutoSelecionado and sends nothing.
    ''' </summary>
    Private CodigoSelecionado As String
    ''' <summary>
    ''' Written only by the delivery-client branch of CarregaProdutoSelecionado, just before its
    ''' value is copied into frm_vendas_delivery.txttelefone.
    ''' </summary>
    Private TelefoneCliente As String = ""
    ''' <summary>
    ''' Clears the criterion, re-enables the form and closes it. Clearing txtcriterio raises
    ''' TextChanged and runs one more search with empty text. For products that empties the grid,
    ''' but CodigoSelecionado is kept because the focus handlers ignore a grid with no rows. For
    ''' clients, ConsultaClientes leaves the grid bound, so the focused row can still be read after
    ''' this call.
    ''' </summary>
    Private Sub VoltaTela()
        txtcriterio.Text = ""

        ' The KeyDown and KeyPress handlers ignore all input while Enabled is False, so the form
        ' is switched back on here before closing.
        Me.Enabled = True

        Me.Close()
    End Sub
    ''' <summary>
    ''' Has no Handles clause, so it runs only if attached with AddHandler. Like BarButtonItem3, it
    ''' just closes through VoltaTela.
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        VoltaTela()
    End Sub

    ''' <summary>
    ''' Form-level shortcuts: F2 confirms the current selection and Escape closes the popup.
    ''' </summary>
    Private Sub frm_procura_geral_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'PASSA UM BLOQUIO AQUI QUE IDENTIFICA SE O FORMULARIO ESTA ABERTO OU FECHADO , POIS ESTE FORMULARIO É ABERTO EM CADA FINAL DE VENDA
        If Me.Enabled = False Then
            Exit Sub
        End If

        ' F2 calls the dispatcher even when the grid is empty. Each branch there protects itself
        ' with an IsNumeric or RowCount check.
        If e.KeyCode = Keys.F2 Then
            CarregaProdutoSelecionado()
        End If

        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If

    End Sub

    ''' <summary>
    ''' Forces typed characters to upper case before they are delivered.
    ''' </summary>
    Private Sub frm_procura_geral_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        'PASSA UM BLOQUIO AQUI QUE IDENTIFICA SE O FORMULARIO ESTA ABERTO OU FECHADO , POIS ESTE FORMULARIO É ABERTO EM CADA FINAL DE VENDA
        If Me.Enabled = False Then
            Exit Sub
        End If

        ' Enter passes through unchanged so the Enter handlers on txtcriterio and the grid still
        ' receive it.
        If e.KeyChar = ControlChars.Cr Then
            Exit Sub
        End If

        ' For example, a typed "a" becomes "A". UCase returns a String, which is converted back to
        ' the Char that KeyChar expects.
        e.KeyChar = UCase(e.KeyChar.ToString)

    End Sub
    ''' <summary>
    ''' Builds the seven product columns. Each FieldName must match a column name of the DataTable
    ''' that ConsultaProdutoVenda binds, or that column shows empty. All columns are read-only but
    ''' can be filtered.
    ''' </summary>
    Private Sub CriaColunasGrid()
        Try
            ' Unbinds the data first so the grid does not create columns automatically from a
            ' previous data source while the columns are rebuilt.
            GridControl1.DataSource = Nothing

            Dim column As DevExpress.XtraGrid.Columns.GridColumn
            ' ****************************************************************
            ' Codigo
            ' ****************************************************************
            Dim view As DevExpress.XtraGrid.Views.Base.ColumnView = GridControl1.MainView
            ' Clears the existing columns so that repeated calls, such as a new Load, do not add
            ' duplicates.
            view.Columns.Clear()
            column = view.Columns.AddField("Código")
            column.VisibleIndex = GridView1.Columns.Count
            ' Numeric format type, so the Double codes display as numbers.
            column.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            column.OptionsColumn.AllowEdit = False
            column.OptionsFilter.AllowFilter = True
            ' ****************************************************************
            ' nome
            ' ****************************************************************
            column = view.Columns.AddField("Descrição")
            column.VisibleIndex = GridView1.Columns.Count
            column.DisplayFormat.FormatType.ToString()
            column.OptionsColumn.AllowEdit = False
            column.OptionsFilter.AllowFilter = True
            ' ****************************************************************
            ' V.Unitario
            ' ****************************************************************
            column = view.Columns.AddField("V.Unitário")
            column.VisibleIndex = GridView1.Columns.Count
            column.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            column.OptionsColumn.AllowEdit = False
            column.OptionsFilter.AllowFilter = True
            ' Currency format with two decimals in the current culture, so 12.5 is shown with the
            ' local currency symbol as 12.50.
            column.DisplayFormat.FormatString = "{0:c2}"
            ' ****************************************************************
            ' UND
            ' ****************************************************************
            column = view.Columns.AddField("Und")
            column.VisibleIndex = GridView1.Columns.Count
            column.DisplayFormat.FormatType.ToString()
            column.OptionsColumn.AllowEdit = False
            column.OptionsFilter.AllowFilter = True
            ' ****************************************************************
            ' Grupo
            ' ****************************************************************
            column = view.Columns.AddField("Grupo")
            column.VisibleIndex = GridView1.Columns.Count
            column.DisplayFormat.FormatType.ToString()
            column.OptionsColumn.AllowEdit = False
            column.OptionsFilter.AllowFilter = True
            ' ****************************************************************
            ' SubGrupo
            ' ****************************************************************
            column = view.Columns.AddField("SubGrupo")
            column.VisibleIndex = GridView1.Columns.Count
            column.DisplayFormat.FormatType.ToString()
            column.OptionsColumn.AllowEdit = False
            column.OptionsFilter.AllowFilter = True
            ' ****************************************************************
            ' Impressão
            ' ****************************************************************
            column = view.Columns.AddField("Impressão")
            column.VisibleIndex = GridView1.Columns.Count
            column.DisplayFormat.FormatType.ToString()
            column.OptionsColumn.AllowEdit = False
            column.OptionsFilter.AllowFilter = True

        Catch ex As Exception
            ' Errors are logged through GravaErroGeral and not rethrown, so a failure here leaves
            ' the grid with only the columns added so far.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resets the selection state, then picks the search options and grid layout from
    ''' FormPrincipalVendas and embeds the on-screen keyboard.
    ''' </summary>
    Private Sub frm_procura_geral_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Enabled = True
        ' Cleared on each Load because the same form instance can be shown again after each sale.
        CodigoSelecionado = "" 'VARIABLE QUE ARMAZENA O CODIGO SELECIONADO PARA USO FUTURO
        TelefoneCliente = "" ''VARIABLE QUE ARMAZENA O Telefone SELECIONADO PARA USO FUTURO

        cboopcao.Items.Clear()

        ' If FormPrincipalVendas matches neither list, cboopcao stays empty and no columns are
        ' built. ConsultaProdutoVenda then runs a product search through its Case Else, which
        ' searches by description.
        Select Case (FormPrincipalVendas)
            ' The product contexts. Their option texts must equal the Case labels in
            ' ConsultaProdutoVenda.
            Case "VENDA BALCAO", "PRODUTO COMBO", "PRODUTO COMPLEMENTO", "PIZZA COMPLEMENTO", "PIZZA PIZZA", "VENDA DELIVERY", "VENDA SERVICO BILHETERIA"
                'ADICIONA OPÇÕES
                cboopcao.Items.Add("DESCRIÇÃO")
                cboopcao.Items.Add("GRUPO")
                cboopcao.Items.Add("SUBGRUPO")
                'MARCA OPÇÃO PADRAO
                cboopcao.Text = "DESCRIÇÃO"

                CriaColunasGrid()

            ' The client contexts. These four strings must stay identical to the check at the top
            ' of ConsultaProdutoVenda that sends the search to ConsultaClientes.
            Case "FORM RECEBIMENTO PROCURA CLIENTES", "FORM CADASTRO PROCURA CLIENTES", "PENDURA CLIENTES", "FORM DELIVERY PROCURA CLIENTES"
                'ADICIONA OPÇÕES
                cboopcao.Items.Add("NOME")
                cboopcao.Items.Add("TELEFONE")
                cboopcao.Items.Add("IDENTIFICAÇÃO")
                cboopcao.Items.Add("ENDEREÇO")
                'MARCA OPÇÃO PADRAO
                cboopcao.Text = "NOME"

                CriaColunaClientes()
        End Select

        'TECLADO
        Dim open As New frm_teclado_completo
        ' In WinForms a Form has to be made non-top-level before it can be added to another
        ' control's Controls collection, otherwise Controls.Add throws.
        open.TopLevel = False
        ' Removes any earlier keyboard instance so the panel holds only one.
        pnlteclado.Controls.Clear()
        pnlteclado.Controls.Add(open)
        open.Show()
        '****************************

        Me.StartPosition = 1

        'EXECUTA OPERAÇÃO
        If txtcriterio.Text <> "" Then
            ' Places the caret after the last character. A SelectionStart past the end is clamped
            ' to the text length.
            txtcriterio.SelectionStart = Len(txtcriterio.Text) + 1
        End If

    End Sub
    ''' <summary>
    ''' Builds the ten client columns with the same names used by the DataTable in ConsultaClientes,
    ''' then sets a 10-point font for the header and rows and turns off automatic width so each
    ''' column can fit its content.
    ''' </summary>
    Private Sub CriaColunaClientes()
        Try
            GridControl1.DataSource = Nothing

            Dim column As DevExpress.XtraGrid.Columns.GridColumn
            ' ****************************************************************
            ' Codigo
            ' ****************************************************************
            Dim view As DevExpress.XtraGrid.Views.Base.ColumnView = GridControl1.MainView
            view.Columns.Clear()
            column = view.Columns.AddField("Código")
            column.VisibleIndex = GridView1.Columns.Count
            column.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            column.OptionsColumn.AllowEdit = False
            column.OptionsFilter.AllowFilter = True
            ' ****************************************************************
            ' nome
            ' ****************************************************************
            column = view.Columns.AddField("Nome")
            column.VisibleIndex = GridView1.Columns.Count
            column.DisplayFormat.FormatType.ToString()
            column.OptionsColumn.AllowEdit = False
            column.OptionsFilter.AllowFilter = True
            ' ****************************************************************
            ' TELEFONE
            ' ****************************************************************
            column = view.Columns.AddField("Telefone")
            column.VisibleIndex = GridView1.Columns.Count
            column.DisplayFormat.FormatType.ToString()
            column.OptionsColumn.AllowEdit = False
            column.OptionsFilter.AllowFilter = True
            ' ****************************************************************
            ' IDENTIFICAÇÃO
            ' ****************************************************************
            column = view.Columns.AddField("Identificação")
            column.VisibleIndex = GridView1.Columns.Count
            column.DisplayFormat.FormatType.ToString()
            column.OptionsColumn.AllowEdit = False
            column.OptionsFilter.AllowFilter = True
            ' ****************************************************************
            ' ENDEREÇO
            ' ****************************************************************
            column = view.Columns.AddField("Endereço")
            column.VisibleIndex = GridView1.Columns.Count
            column.DisplayFormat.FormatType.ToString()
            column.OptionsColumn.AllowEdit = False
            column.OptionsFilter.AllowFilter = True
            ' ****************************************************************
            ' NUMERO
            ' ****************************************************************
            column = view.Columns.AddField("Nº")
            column.VisibleIndex = GridView1.Columns.Count
            column.DisplayFormat.FormatType.ToString()
            column.OptionsColumn.AllowEdit = False
            column.OptionsFilter.AllowFilter = True
            ' ****************************************************************
            ' COMPLEMENTO
            ' ****************************************************************
            column = view.Columns.AddField("Complemento")
            column.VisibleIndex = GridView1.Columns.Count
            column.DisplayFormat.FormatType.ToString()
            column.OptionsColumn.AllowEdit = False
            column.OptionsFilter.AllowFilter = True
            ' ****************************************************************
            ' BAIRRO
            ' ****************************************************************
            column = view.Columns.AddField("Bairro")
            column.VisibleIndex = GridView1.Columns.Count
            column.DisplayFormat.FormatType.ToString()
            column.OptionsColumn.AllowEdit = False
            column.OptionsFilter.AllowFilter = True
            ' ****************************************************************
            ' CIDADE
            ' ****************************************************************
            column = view.Columns.AddField("Cidade")
            column.VisibleIndex = GridView1.Columns.Count
            column.DisplayFormat.FormatType.ToString()
            column.OptionsColumn.AllowEdit = False
            column.OptionsFilter.AllowFilter = True
            ' ****************************************************************
            ' SALDO
            ' ****************************************************************
            column = view.Columns.AddField("Saldo")
            column.VisibleIndex = GridView1.Columns.Count
            column.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            column.OptionsColumn.AllowEdit = False
            column.OptionsFilter.AllowFilter = True
            column.DisplayFormat.FormatString = "{0:c2}"

            GridView1.OptionsView.ColumnAutoWidth = False
            ' Keeps the current font family and changes only the size to 10. The same Font object
            ' is shared by the header and row appearances.
            Dim font As New Font(GridView1.Appearance.Row.Font.Name, 10)
            GridView1.OptionsView.ShowGroupPanel = False
            GridView1.Appearance.HeaderPanel.Font = font
            GridView1.Appearance.Row.Font = font
            GridView1.OptionsView.RowAutoHeight = True
            GridView1.OptionsView.ColumnAutoWidth = False
            ' Called before any data is bound, so columns are fitted to their headers.
            ' ConsultaClientes fits them again after binding.
            GridView1.BestFitColumns()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Queries gw_clientes for the current store (Idloja), excluding records flagged as excluded or
    ''' deactivated, filtering by the field chosen in cboopcao, and copies each row into a new
    ''' DataTable shaped like the client grid.
    ''' </summary>
    Private Sub ConsultaClientes()
        Try

            Dim TabelaDados As New DataTable
            ' The "Código" and "Saldo" columns are typed as Double, so the id and saldo values
            ' from the database are converted when each row is added.
            TabelaDados.Columns.Add("Código", GetType(Double))
            TabelaDados.Columns.Add("Nome", GetType(String))
            TabelaDados.Columns.Add("Telefone", GetType(String))
            TabelaDados.Columns.Add("Identificação", GetType(String))
            TabelaDados.Columns.Add("Endereço", GetType(String))
            TabelaDados.Columns.Add("Nº", GetType(String))
            TabelaDados.Columns.Add("Complemento", GetType(String))
            TabelaDados.Columns.Add("Bairro", GetType(String))
            TabelaDados.Columns.Add("Cidade", GetType(String))
            TabelaDados.Columns.Add("Saldo", GetType(Double))

            ' Read once so the whole search uses the text as it was when the search started.
            Dim criterio As String = txtcriterio.Text

            'GERAR UM NUMERO ALEATORIO
            Dim TAB As Integer = GeraNumeroRandow()

            'CRIA TABELA LOCAL DENTRO FUNCTIO, POR QUE PODE OCOPRRER DE AS VEZES TER DUAS TELAS ABERTA AO MESMO TEMPO, ENTAO TEM QUE TER UMA INSTANCIA NOVA PARA NAO OCORRER ERRO
            Dim TabelaPesquisaLocal As New DataTable
            Dim sqlPesquisa As String = ""

            ' Removes single quotes before the text is placed inside the quoted LIKE pattern. For
            ' example, D'AVILA is searched as DAVILA.
            criterio = Replace(criterio, "'", "")

            ' With an empty criterion, no query runs and the grid keeps its current rows.
            If txtcriterio.Text <> "" Then

                ' Chooses the column matched by LIKE '%text%', so a match can appear anywhere in
                ' the field. Any unknown option falls back to a name search. Every option sorts
                ' the results by nome.
                Select Case cboopcao.Text
                    Case "NOME"
                        sqlPesquisa = "select id,nome,sobrenome,endereco,numero,complemento,bairro,cidade,saldo,telefone,numero_matricula from gw_clientes where excluido=0 and desativado=0 and idloja='" & Idloja & "' and nome like '%" & criterio & "%' order by nome asc"
                    Case "TELEFONE"
                        sqlPesquisa = "select id,nome,sobrenome,endereco,numero,complemento,bairro,cidade,saldo,telefone,numero_matricula from gw_clientes where excluido=0 and desativado=0 and idloja='" & Idloja & "' and telefone like '%" & criterio & "%' order by nome asc"
                    Case "IDENTIFICAÇÃO"
                        sqlPesquisa = "select id,nome,sobrenome,endereco,numero,complemento,bairro,cidade,saldo,telefone,numero_matricula from gw_clientes where excluido=0 and desativado=0 and idloja='" & Idloja & "' and numero_matricula like '%" & criterio & "%' order by nome asc"
                    Case "ENDEREÇO"
                        sqlPesquisa = "select id,nome,sobrenome,endereco,numero,complemento,bairro,cidade,saldo,telefone,numero_matricula from gw_clientes where excluido=0 and desativado=0 and idloja='" & Idloja & "' and endereco like '%" & criterio & "%' order by nome asc"
                    Case Else
                        sqlPesquisa = "select id,nome,sobrenome,endereco,numero,complemento,bairro,cidade,saldo,telefone,numero_matricula from gw_clientes where excluido=0 and desativado=0 and idloja='" & Idloja & "' and nome like '%" & criterio & "%' order by nome asc"
                End Select


                TabelaPesquisaLocal = RealizaConecaoMysqlDinamicaDataTable(sqlPesquisa, 1, 30, True)

                ' An empty result still reaches the binding below, so a search with no matches
                ' shows an empty grid.
                If TabelaPesquisaLocal.Rows.Count > 0 Then

                    For codigo As Integer = 0 To TabelaPesquisaLocal.Rows.Count - 1
                        ' Lets the UI process messages for each row. During that time another
                        ' keystroke can raise TextChanged and start a nested search.
                        My.Application.DoEvents()
                        ' Values must follow TabelaDados' column order, not the SELECT order. Nome
                        ' joins the two name fields with a space, so "ANA" and "SILVA" become "ANA
                        ' SILVA".
                        TabelaDados.Rows.Add(New Object() {TabelaPesquisaLocal.Rows(codigo)("id"), TabelaPesquisaLocal.Rows(codigo)("nome") & " " & TabelaPesquisaLocal.Rows(codigo)("sobrenome"), TabelaPesquisaLocal.Rows(codigo)("telefone"), TabelaPesquisaLocal.Rows(codigo)("numero_matricula"), TabelaPesquisaLocal.Rows(codigo)("endereco"), TabelaPesquisaLocal.Rows(codigo)("numero"), TabelaPesquisaLocal.Rows(codigo)("complemento"), TabelaPesquisaLocal.Rows(codigo)("bairro"), TabelaPesquisaLocal.Rows(codigo)("cidade"), TabelaPesquisaLocal.Rows(codigo)("saldo")})
                    Next

                End If
                ' Unbinds the old table before binding the new one so the grid refreshes from the
                ' new table.
                GridControl1.DataSource = Nothing
                GridControl1.DataSource = TabelaDados

                GridView1.BestFitColumns()
                GridView1.OptionsView.ShowGroupPanel = False
                BloquearTecladoMouse(False)
            Else
                BloquearTecladoMouse(False)
                txtcriterio.Focus()
            End If

            BloquearTecladoMouse(False)

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' The single search entry point used by the text, Enter key and button handlers. Client
    ''' contexts are passed to ConsultaClientes. Product contexts rebuild the product columns, clear
    ''' the grid, and fill it again from gw_produto.
    ''' </summary>
    Private Sub ConsultaProdutoVenda()
        Try

            ' Same four client contexts as in Load. If this list and the one in Load differ, a
            ' client-style grid would be filled with product data or the other way round.
            If FormPrincipalVendas = "FORM RECEBIMENTO PROCURA CLIENTES" Or FormPrincipalVendas = "FORM CADASTRO PROCURA CLIENTES" Or FormPrincipalVendas = "PENDURA CLIENTES" Or FormPrincipalVendas = "FORM DELIVERY PROCURA CLIENTES" Then
                ConsultaClientes()
                Exit Sub
            End If
            ' Paired with the BloquearTecladoMouse(False) calls at the end of both branches below.
            BloquearTecladoMouse(True)

            ' Clearing the data source here means an empty criterion leaves the product grid
            ' empty, unlike the client search.
            GridControl1.DataSource = Nothing
            Dim column As DevExpress.XtraGrid.Columns.GridColumn

            ' ****************************************************************
            ' Codigo
            ' ****************************************************************
            Dim view As DevExpress.XtraGrid.Views.Base.ColumnView = GridControl1.MainView
            ' Columns are rebuilt on every search with the same layout that CriaColunasGrid
            ' creates.
            view.Columns.Clear()
            column = view.Columns.AddField("Código")
            column.VisibleIndex = GridView1.Columns.Count
            column.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            column.OptionsColumn.AllowEdit = False
            column.OptionsFilter.AllowFilter = True
            ' ****************************************************************
            ' Descrição
            ' ****************************************************************
            column = view.Columns.AddField("Descrição")
            column.VisibleIndex = GridView1.Columns.Count
            column.DisplayFormat.FormatType.ToString()
            column.OptionsColumn.AllowEdit = False
            column.OptionsFilter.AllowFilter = True
            ' ****************************************************************
            ' V.Unitario
            ' ****************************************************************
            column = view.Columns.AddField("V.Unitário")
            column.VisibleIndex = GridView1.Columns.Count
            column.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            column.OptionsColumn.AllowEdit = False
            column.OptionsFilter.AllowFilter = True
            column.DisplayFormat.FormatString = "{0:c2}"
            ' ****************************************************************
            ' UND
            ' ****************************************************************
            column = view.Columns.AddField("Und")
            column.VisibleIndex = GridView1.Columns.Count
            column.DisplayFormat.FormatType.ToString()
            column.OptionsColumn.AllowEdit = False
            column.OptionsFilter.AllowFilter = True
            ' ****************************************************************
            ' Grupo
            ' ****************************************************************
            column = view.Columns.AddField("Grupo")
            column.VisibleIndex = GridView1.Columns.Count
            column.DisplayFormat.FormatType.ToString()
            column.OptionsColumn.AllowEdit = False
            column.OptionsFilter.AllowFilter = True
            ' ****************************************************************
            ' SubGrupo
            ' ****************************************************************
            column = view.Columns.AddField("SubGrupo")
            column.VisibleIndex = GridView1.Columns.Count
            column.DisplayFormat.FormatType.ToString()
            column.OptionsColumn.AllowEdit = False
            column.OptionsFilter.AllowFilter = True
            ' ****************************************************************
            ' Impressão
            ' ****************************************************************
            column = view.Columns.AddField("Impressão")
            column.VisibleIndex = GridView1.Columns.Count
            column.DisplayFormat.FormatType.ToString()
            column.OptionsColumn.AllowEdit = False
            column.OptionsFilter.AllowFilter = True

            ' Column names and types must match the FieldNames above. "Código" and "V.Unitário"
            ' are Double so that numeric and currency formatting apply.
            Dim TabelaDados As New DataTable
            TabelaDados.Columns.Add("Código", GetType(Double))
            TabelaDados.Columns.Add("Descrição", GetType(String))
            TabelaDados.Columns.Add("V.Unitário", GetType(Double))
            TabelaDados.Columns.Add("Und", GetType(String))
            TabelaDados.Columns.Add("Grupo", GetType(String))
            TabelaDados.Columns.Add("SubGrupo", GetType(String))
            TabelaDados.Columns.Add("Impressão", GetType(String))

            Dim criterio As String = txtcriterio.Text
            ' Holds the selected option text ("DESCRIÇÃO", "GRUPO" or "SUBGRUPO"), which chooses
            ' the field to filter on.
            Dim limit As String = cboopcao.Text

            'GERAR UM NUMERO ALEATORIO
            Dim TAB As Integer = NumeroAleatorio.Next(NumeroInicialAleatorio, NumeroFinalAleatorio)

            'CRIA TABELA LOCAL DENTRO FUNCTIO, POR QUE PODE OCOPRRER DE AS VEZES TER DUAS TELAS ABERTA AO MESMO TEMPO, ENTAO TEM QUE TER UMA INSTANCIA NOVA PARA NAO OCORRER ERRO
            Dim TabelaPesquisaLocal As New DataTable
            Dim sqlPesquisa As String = ""

            Dim TabelaDados2 As New DataTable

            ' Same quote stripping as in ConsultaClientes, before the text is placed in the LIKE
            ' pattern.
            criterio = Replace(criterio, "'", "")

            If txtcriterio.Text <> "" Then

                Select Case limit
                    Case "DESCRIÇÃO"
                        ' Only products of the current store that are not excluded and not flagged
                        ' nao_visualizar are listed. Every option sorts by descricao.
                        sqlPesquisa = "select codigo,descricao,valor_venda,und_venda,grupo,subgrupo,impressao from gw_produto where excluido=0 and idloja='" & Idloja & "' and nao_visualizar=0 and descricao like '%" & criterio & "%' order by descricao asc"
                    Case "GRUPO"
                        sqlPesquisa = "select codigo,descricao,valor_venda,und_venda,grupo,subgrupo,impressao from gw_produto where excluido=0 and idloja='" & Idloja & "' and nao_visualizar=0 and grupo like '%" & criterio & "%' order by descricao asc"
                    Case "SUBGRUPO"
                        sqlPesquisa = "select codigo,descricao,valor_venda,und_venda,grupo,subgrupo,impressao from gw_produto where excluido=0 and idloja='" & Idloja & "' and nao_visualizar=0 and subgrupo like '%" & criterio & "%' order by descricao asc"
                    Case Else
                        sqlPesquisa = "select codigo,descricao,valor_venda,und_venda,grupo,subgrupo,impressao from gw_produto where excluido=0 and idloja='" & Idloja & "' and nao_visualizar=0 and descricao like '%" & criterio & "%' order by descricao asc"
                End Select


                TabelaPesquisaLocal = RealizaConecaoMysqlDinamicaDataTable(sqlPesquisa, 1, 30, True)

                If TabelaPesquisaLocal.Rows.Count > 0 Then

                    For codigo As Integer = 0 To TabelaPesquisaLocal.Rows.Count - 1
                        My.Application.DoEvents()
                        ' Values are added in TabelaDados' column order. The "codigo" value fills
                        ' "Código", which CodigoSelecionado later reads as column 0.
                        TabelaDados.Rows.Add(New Object() {TabelaPesquisaLocal.Rows(codigo)("codigo"), TabelaPesquisaLocal.Rows(codigo)("descricao"), TabelaPesquisaLocal.Rows(codigo)("valor_venda"), TabelaPesquisaLocal.Rows(codigo)("und_venda"), TabelaPesquisaLocal.Rows(codigo)("grupo"), TabelaPesquisaLocal.Rows(codigo)("subgrupo"), TabelaPesquisaLocal.Rows(codigo)("impressao")})

                    Next
                End If
                GridControl1.DataSource = TabelaDados
                GridView1.BestFitColumns()
                GridView1.OptionsView.ShowGroupPanel = False
                BloquearTecladoMouse(False)
            Else
                BloquearTecladoMouse(False)
                txtcriterio.Focus()
            End If

            BloquearTecladoMouse(False)

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Enter sends a Tab keystroke to move focus on and also runs the search explicitly.
    ''' </summary>
    Private Sub txtcriterio_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtcriterio.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{TAB}")
            ConsultaProdutoVenda()
        End If

    End Sub
    Private Sub txtcriterio_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtcriterio.KeyPress

    End Sub

    ''' <summary>
    ''' Searches on every change. Typing "PIZ" runs three queries, for "P", "PI" and "PIZ". Clearing
    ''' the text in VoltaTela also triggers this handler.
    ''' </summary>
    Private Sub txtcriterio_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtcriterio.TextChanged
        Try
            BloquearTecladoMouse(True)
            ConsultaProdutoVenda()
            BloquearTecladoMouse(False)

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Toolbar button that closes the popup without sending a selection.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        VoltaTela()
    End Sub

    ''' <summary>
    ''' Runs the search again with the current criterion and option, for example after the option in
    ''' cboopcao is changed.
    ''' </summary>
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        ConsultaProdutoVenda()
    End Sub

    ''' <summary>
    ''' Copies the first cell of the clicked row into CodigoSelecionado, matching what
    ''' FocusedRowChanged does. If the focused handle is not a data row, R is Nothing and the
    ''' resulting exception is logged.
    ''' </summary>
    Private Sub GridControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridControl1.Click
        Try
            If GridView1.RowCount > 0 Then
                With GridView1
                    Dim R As DataRow = .GetDataRow(.FocusedRowHandle)
                    ' Column 0 is "Código", a Double, implicitly converted to text, so 15 becomes
                    ' "15".
                    CodigoSelecionado = R(0) 'IDENTIFICADOR UNICO DO PRODUTO
                End With
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps CodigoSelecionado in step with keyboard and mouse navigation, so confirming with F2 or
    ''' Enter uses the row currently focused.
    ''' </summary>
    Private Sub GridView1_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        Try
            If GridView1.RowCount > 0 Then
                With GridView1
                    Dim R As DataRow = .GetDataRow(.FocusedRowHandle)
                    CodigoSelecionado = R(0) 'IDENTIFICADOR UNICO DO PRODUTO

                End With
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sends the chosen item to the form that opened the search, chosen again by
    ''' FormPrincipalVendas. Product branches close the popup and then pass CodigoSelecionado.
    ''' Client branches read the focused grid row directly, because they need the phone, name or
    ''' identification as well as the code.
    ''' </summary>
    Private Sub CarregaProdutoSelecionado()
        Try
            Select Case FormPrincipalVendas
                'EXECUTAR NO FORMULARIO DE VENDA BILHETERIA
                Case "VENDA SERVICO BILHETERIA"
                    'ENVIA CODIGO PARA O FORMULARIO PRINCIPAL DE VENDAS PARA SER TRATADO LÁ
                    VoltaTela()
                    ' IsNumeric("") is False, so if no row was ever focused, nothing is sent.
                    If IsNumeric(CodigoSelecionado) = True Then
                        frm_bilheteiro_venda.txtcodigo.Text = CodigoSelecionado
                    End If

                    'EXECUTAR NO FORMULARIO DE CLIENTE DELIVERY
                Case "FORM DELIVERY PROCURA CLIENTES"
                    ' Both the empty grid case and the no-focused-row case just close the popup
                    ' without passing anything.
                    If GridView1.RowCount > 0 Then
                        Dim R As DataRow
                        R = GridView1.GetFocusedDataRow

                        If IsNothing(R) = False Then
                            'ENVIA CODIGO PARA O FORMULARIO PRINCIPAL DE VENDAS PARA SER TRATADO LÁ
                            If ConfiguracaoSistema.Vendas.IncluirTelefone = False Then
                                ' With phone inclusion off, the phone is copied to the delivery
                                ' form, the stored client code is cleared, and that form loads the
                                ' client by phone.
                                VoltaTela()
                                TelefoneCliente = R("Telefone").ToString
                                frm_vendas_delivery.txttelefone.Text = TelefoneCliente
                                StrCodigoClienteDelivery = ""
                                frm_vendas_delivery.ConsultaDadosCliente()
                            Else
                                ' With phone inclusion on, a Yes answer stores the client's code
                                ' in StrCodigoClienteDelivery and closes the popup. A No answer
                                ' leaves the popup open for another choice.
                                If MsgBox("Você confirmar a inclusão do numero para este cadastro?", MsgBoxStyle.YesNo, "Cydarel") = MsgBoxResult.Yes Then
                                    StrCodigoClienteDelivery = R("Código").ToString
                                    VoltaTela()
                                End If
                            End If
                        Else
                            VoltaTela()
                        End If

                    Else
                        VoltaTela()
                    End If
                    'EXECUTAR NO FORMULARIO DE VENDA DELIVERY
                Case "VENDA DELIVERY"
                    'ENVIA CODIGO PARA O FORMULARIO PRINCIPAL DE VENDAS PARA SER TRATADO LÁ
                    VoltaTela()
                    ' Sends the product code and then moves focus to the quantity field of the
                    ' delivery sale.
                    If IsNumeric(CodigoSelecionado) = True Then
                        frm_vendas_delivery.txtcodigo.Text = CodigoSelecionado
                        'CONFIGURAÇÃO
                        frm_vendas_delivery.txtqtd.Select()
                    End If
                    'EXECUTAR NO FORMULARIO DE MONTAGEM DE PIZZA COMPLEMENTO
                Case "PIZZA COMPLEMENTO"
                    ' Pizza complement: the code is written and GravaComplemento is called at
                    ' once, so the item is added without any further input.
                    VoltaTela()
                    'ENVIA CODIGO PARA O FORMULARIO PRINCIPAL DE VENDAS PARA SER TRATADO LÁ
                    If IsNumeric(CodigoSelecionado) = True Then
                        frm_pizza.txtcodigocomplemento.Text = CodigoSelecionado
                        'LANÇA ITEM
                        frm_pizza.GravaComplemento()
                    End If
                    'EXECUTAR NO FORMULARIO DE MONTAGEM DE PIZZA BORDAS E TAMANHOS
                Case "PIZZA PIZZA"
                    VoltaTela()
                    'ENVIA CODIGO PARA O FORMULARIO PRINCIPAL DE VENDAS PARA SER TRATADO LÁ
                    If IsNumeric(CodigoSelecionado) = True Then
                        ' Pizza size or crust: the code is written and GravaItem is called right
                        ' away.
                        frm_pizza.txtcodigo.Text = CodigoSelecionado
                        'LANÇA ITEM
                        frm_pizza.GravaItem()
                    End If

                Case "PRODUTO COMPLEMENTO"
                    VoltaTela()
                    'ENVIA CODIGO PARA O FORMULARIO PRINCIPAL DE VENDAS PARA SER TRATADO LÁ
                    If IsNumeric(CodigoSelecionado) = True Then
                        ' frm_complemento is enabled again before its code field is filled.
                        If frm_complemento.Enabled = False Then
                            frm_complemento.Enabled = True
                        End If
                        frm_complemento.txtcodigo.Text = CodigoSelecionado
                    End If
                    'EXECUTAR NO FORMULARIO DE MONTAGEM DE COMBO
                Case "PRODUTO COMBO"
                    VoltaTela()
                    'ENVIA CODIGO PARA O FORMULARIO PRINCIPAL DE VENDAS PARA SER TRATADO LÁ
                    If IsNumeric(CodigoSelecionado) = True Then
                        ' Combo assembly only receives the code. It is left to that form to act on
                        ' it.
                        frm_combo.txtcodigo.Text = CodigoSelecionado
                    End If

                Case "PENDURA CLIENTES"
                    VoltaTela()
                    'ENVIA CODIGO PARA O FORMULARIO PRINCIPAL DE VENDAS PARA SER TRATADO LÁ
                    If IsNumeric(CodigoSelecionado) = True Then
                        ' Puts the client code on the label and then loads that client's
                        ' statement.
                        frm_pendura_controle.lblcodigo.Text = CodigoSelecionado
                        'CHAMA CARREGAMENTO DO EXTRATO
                        frm_pendura_controle.CarregaDadosExtrato()
                    End If

                Case "VENDA BALCAO"
                    VoltaTela()
                    If IsNumeric(CodigoSelecionado) = True Then
                        ' The quantity is copied from lblqtdpadrao. When TelasDesabilitarCodigo is
                        ' "1", the item is recorded immediately. Otherwise focus goes to the
                        ' quantity field for the user to confirm.
                        frm_vendas_balcao.txtcodigo.Text = CodigoSelecionado
                        'PASSA QUANTIDADR E LANÇA
                        frm_vendas_balcao.txtqtd.Text = frm_vendas_balcao.lblqtdpadrao.Text

                        'DESABILITA DE COLOCAR O CODIGO, QUANDO DA ENTER PARA ELE COLOCAR O PRODUTO NA TELA
                        If TelasDesabilitarCodigo = "1" Then
                            frm_vendas_balcao.GravaProdutoVenda()
                        Else
                            frm_vendas_balcao.txtqtd.Select()
                        End If
                    End If

                Case "FORM CADASTRO PROCURA CLIENTES"
                    ' The focused row is read before the row check. With an empty grid nothing is
                    ' done and the popup stays open.
                    Dim R As DataRow
                    R = GridView1.GetFocusedDataRow
                    If GridView1.RowCount > 0 Then
                        ' IdClienteCadastro is set before the popup closes, so
                        ' ConsultaClienteProcura can read it.
                        IdClienteCadastro = R("Código").ToString
                        VoltaTela()
                        frm_cadastro_clientes.ConsultaClienteProcura(False)
                    End If
                Case "FORM RECEBIMENTO PROCURA CLIENTES"
                    ' Closes first and then reads the focused row, relying on the client grid
                    ' staying bound after VoltaTela. ModoSelecaoPendura set to "TELEFONE" selects
                    ' the Telefone column. Any other value selects Identificação.
                    VoltaTela()
                    Dim telefone As String = ""
                    Dim R As DataRow
                    R = GridView1.GetFocusedDataRow
                    If GridView1.RowCount > 0 Then
                        If ModoSelecaoPendura = "TELEFONE" Then
                            telefone = R("Telefone").ToString
                        Else
                            telefone = R("Identificação").ToString
                        End If
                        'PASSA DADOS DO CLIENTE SELECIONADO PARA AS VARIAVEIS
                        CodigoClienteRecebimentoPenduraCortesia = R("Código").ToString
                        NomeClienteRecebimentoPenduraCortesia = R("Nome").ToString
                    End If
                    ' Written even when the grid was empty. In that case telefone is still "" and
                    ' the receiving field is cleared.
                    frm_vendas_recebimento.txttelefone.Text = telefone


            End Select

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Enter on the grid confirms the focused row, but only when there is at least one row.
    ''' </summary>
    Private Sub GridView1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles GridView1.KeyPress
        Try

            If e.KeyChar.ToString = ControlChars.Cr Then
                If GridView1.RowCount > 0 Then
                    CarregaProdutoSelecionado()
                End If
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Toolbar confirm button, the same as pressing F2.
    ''' </summary>
    Private Sub BarButtonItem4_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        CarregaProdutoSelecionado()
    End Sub

    ''' <summary>
    ''' Double-clicking a row confirms it. CodigoSelecionado has already been set by the click and
    ''' focus handlers.
    ''' </summary>
    Private Sub GridView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.DoubleClick
        Try
            CarregaProdutoSelecionado()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub


End Class
