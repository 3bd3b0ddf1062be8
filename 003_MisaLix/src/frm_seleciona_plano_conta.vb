''' <summary>
''' Lets the user pick a four-level account plan path (Plano1 to Plano4) from the table named in
''' FormChamadaPlanoConta, limited to the current store's rows that are not flagged as deleted, and
''' returns the chosen descriptions to the form that opened it. The four grids form a cascade.
''' Choosing a row in one grid stores its description in vPlano1..vPlano4, blanks the deeper levels
''' and queries the next grid with the whole path so far. When the next grid comes back empty, or
''' the user confirms in grid 4, LimpaCamposPlanoContas and then CarregaInformacoesTela write the
''' path into the caller named by FormSelecionaPlanoConta and close the form. Both of those globals,
''' together with Idloja, Sql and RsTabela, are shared state read here, so the caller must set the
''' first two before showing the form.
''' </summary>
Public Class frm_seleciona_plano_conta
    ''' <summary>
    ''' Holds the chosen description at each level. Every handler that sets one level blanks the
    ''' levels below it, so a deeper choice never survives a change higher up. Levels the user never
    ''' reached are handed to the caller as empty strings.
    ''' </summary>
    Private vPlano1 As String, vPlano2 As String, vPlano3 As String, vPlano4 As String

    ''' <summary>
    ''' Makes a value fit inside the single-quoted literals the loaders build by doubling each
    ''' backslash and each single quote. For example, O'Neil becomes O''Neil and a\b becomes a\\b.
    ''' Nothing becomes an empty string instead of raising an exception.
    ''' </summary>
    Private Function EscapaValorSql(ByVal valor As String) As String
        If valor Is Nothing Then Return ""
        Return valor.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Builds the same two columns, ID and Descrição, in all four grids. These field names must
    ''' match the DataTable columns the loaders create for the data to bind, and every selection
    ''' handler reads the choice back through Descrição. All columns are read-only, so rows can only
    ''' be picked, not edited.
    ''' </summary>
    Private Sub CriaEstruturaGridsPlano()
        Try
            Dim objColuna As DevExpress.XtraGrid.Columns.GridColumn
            Dim objTableView As DevExpress.XtraGrid.Views.Base.ColumnView

            ''***** Estrutura do grid Plano 1
            objTableView = grdControlPlano1.MainView
            ' Clearing first means each Load rebuilds exactly two columns instead of adding to
            ' whatever columns the view already had.
            objTableView.Columns.Clear()

            objColuna = objTableView.Columns.AddField("ID")
            objColuna.VisibleIndex = grdViewPlano1.Columns.Count
            objColuna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            objColuna.OptionsColumn.AllowEdit = False
            objColuna.OptionsFilter.AllowFilter = True
            ' ID is carried in each row but hidden; no handler reads it, because the next levels
            ' are queried by description.
            objColuna.Visible = False

            objColuna = objTableView.Columns.AddField("Descrição")
            objColuna.VisibleIndex = grdViewPlano1.Columns.Count
            objColuna.DisplayFormat.FormatType.ToString()
            objColuna.OptionsColumn.AllowEdit = False
            objColuna.OptionsFilter.AllowFilter = True

            ''***** Estrutura do grid Plano 2
            objTableView = grdControlPlano2.MainView
            objTableView.Columns.Clear()

            objColuna = objTableView.Columns.AddField("ID")
            objColuna.VisibleIndex = grdViewPlano1.Columns.Count
            objColuna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            objColuna.OptionsColumn.AllowEdit = False
            objColuna.OptionsFilter.AllowFilter = True
            objColuna.Visible = False

            objColuna = objTableView.Columns.AddField("Descrição")
            objColuna.VisibleIndex = grdViewPlano1.Columns.Count
            objColuna.DisplayFormat.FormatType.ToString()
            objColuna.OptionsColumn.AllowEdit = False
            objColuna.OptionsFilter.AllowFilter = True

            ''***** Estrutura do grid Plano 3
            objTableView = grdControlPlano3.MainView
            objTableView.Columns.Clear()

            objColuna = objTableView.Columns.AddField("ID")
            objColuna.VisibleIndex = grdViewPlano1.Columns.Count
            objColuna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            objColuna.OptionsColumn.AllowEdit = False
            objColuna.OptionsFilter.AllowFilter = True
            objColuna.Visible = False

            objColuna = objTableView.Columns.AddField("Descrição")
            objColuna.VisibleIndex = grdViewPlano1.Columns.Count
            objColuna.DisplayFormat.FormatType.ToString()
            objColuna.OptionsColumn.AllowEdit = False
            objColuna.OptionsFilter.AllowFilter = True

            ''***** Estrutura do grid Plano 4
            objTableView = grdControlPlano4.MainView
            objTableView.Columns.Clear()

            objColuna = objTableView.Columns.AddField("ID")
            objColuna.VisibleIndex = grdViewPlano1.Columns.Count
            objColuna.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            objColuna.OptionsColumn.AllowEdit = False
            objColuna.OptionsFilter.AllowFilter = True
            objColuna.Visible = False

            objColuna = objTableView.Columns.AddField("Descrição")
            objColuna.VisibleIndex = grdViewPlano1.Columns.Count
            objColuna.DisplayFormat.FormatType.ToString()
            objColuna.OptionsColumn.AllowEdit = False
            objColuna.OptionsFilter.AllowFilter = True

            ' The loaders re-apply these same view options after every bind. The auto-filter row
            ' lets the user type to narrow a long list.
            grdViewPlano1.OptionsView.ShowAutoFilterRow = True
            grdViewPlano1.OptionsView.ShowGroupPanel = False

            grdViewPlano2.OptionsView.ShowAutoFilterRow = True
            grdViewPlano2.OptionsView.ShowGroupPanel = False

            grdViewPlano3.OptionsView.ShowAutoFilterRow = True
            grdViewPlano3.OptionsView.ShowGroupPanel = False

            grdViewPlano4.OptionsView.ShowAutoFilterRow = True
            grdViewPlano4.OptionsView.ShowGroupPanel = False

        Catch ex As Exception
            ' Errors are logged through GravaErroGeral and swallowed, so Load still goes on to
            ' fill grid 1 even if the columns were only partly built.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Fills grid 1 with one row per distinct Plano1 among the store's non-deleted records. Unlike
    ''' the deeper loaders, it neither filters out empty descriptions nor clears grids 2-4. After a
    ''' reload from NovoPlanoConta, the lower grids and the vPlano values therefore keep the earlier
    ''' path until the user picks again.
    ''' </summary>
    Public Sub CarregaInformacoesGridPlano1()
        Try
            ' Unbinding first means that if the query throws, the grid is left empty rather than
            ' showing the previous list.
            grdControlPlano1.DataSource = Nothing

            ' Column names and order must match CriaEstruturaGridsPlano's fields and the Rows.Add
            ' call below: ID first, then Descrição.
            Dim dtCarrega As New DataTable
            dtCarrega.Columns.Add("ID", GetType(Double))
            dtCarrega.Columns.Add("Descrição", GetType(String))

            ' Grouping by plano1 collapses every record sharing a first level into one row. The id
            ' beside it comes from one of those records and is only displayed, never used for
            ' lookup. Idloja is escaped; the table name from FormChamadaPlanoConta is spliced in
            ' as it stands.
            Sql = "select id, Plano1 from " & FormChamadaPlanoConta & " where excluido = 0 and idloja = '" & EscapaValorSql(Idloja) & "' group by plano1"
            RealizaConecaoMysql(Sql)
            ' With no rows the empty table is still bound, so grid 1 reports RowCount 0 and Load
            ' skips focusing it.
            If RsTabela.HasRows() Then
                While RsTabela.Read
                    dtCarrega.Rows.Add(RsTabela("id"), RsTabela("Plano1"))
                End While
            End If
            ' Every loader reads the same shared RsTabela, so closing it here releases it before
            ' the next query runs.
            RsTabela.Close()
            grdControlPlano1.DataSource = dtCarrega
            grdViewPlano1.OptionsView.ShowAutoFilterRow = True
            grdViewPlano1.OptionsView.ShowGroupPanel = False
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Loads level 2 for the given Plano1. Grids 3 and 4 are also unbound, because their rows
    ''' belonged to the previous Plano2 and Plano3 choices. The calling handlers blank vPlano3 and
    ''' vPlano4 to match.
    ''' </summary>
    Private Sub CarregaInformacoesGridPlano2(ByVal Plano1 As String)
        Try
            grdControlPlano2.DataSource = Nothing
            grdControlPlano3.DataSource = Nothing
            grdControlPlano4.DataSource = Nothing

            Dim dtCarrega As New DataTable
            dtCarrega.Columns.Add("ID", GetType(Double))
            dtCarrega.Columns.Add("Descrição", GetType(String))

            ' Plano2 <> '' drops records that stop at level 1, so a Plano1 with no real sub-level
            ' leaves grid 2 empty. The key and double-click handlers treat that empty grid as the
            ' sign that the path is complete. Example: Plano1 X with records (X, '') and (X, A)
            ' yields a single row, A.
            Sql = "select id, Plano2 from " & FormChamadaPlanoConta & " where excluido = 0 and idloja = '" & EscapaValorSql(Idloja) & "' and plano1 = '" & EscapaValorSql(Plano1) & "' and Plano2 <> '' Group By Plano2"
            RealizaConecaoMysql(Sql)
            If RsTabela.HasRows() Then
                While RsTabela.Read
                    dtCarrega.Rows.Add(RsTabela("id"), RsTabela("Plano2"))
                End While
            End If
            RsTabela.Close()
            grdControlPlano2.DataSource = dtCarrega
            grdViewPlano2.OptionsView.ShowAutoFilterRow = True
            grdViewPlano2.OptionsView.ShowGroupPanel = False
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same pattern one level down, so only grid 4 is stale and gets cleared. Plano1 is
    ''' filtered as well as Plano2, so a Plano2 name repeated under another Plano1 does not bring in
    ''' that branch's Plano3 rows.
    ''' </summary>
    Private Sub CarregaInformacoesGridPlano3(ByVal Plano1 As String, Plano2 As String)
        Try
            grdControlPlano3.DataSource = Nothing
            grdControlPlano4.DataSource = Nothing

            Dim dtCarrega As New DataTable
            dtCarrega.Columns.Add("ID", GetType(Double))
            dtCarrega.Columns.Add("Descrição", GetType(String))

            Sql = "select id, plano3 from " & FormChamadaPlanoConta & " where excluido = 0 and idloja = '" & EscapaValorSql(Idloja) & "' and plano1 = '" & EscapaValorSql(Plano1) & "' and plano2 = '" & EscapaValorSql(Plano2) & "' and Plano3 <> '' Group By Plano3"
            RealizaConecaoMysql(Sql)
            If RsTabela.HasRows() Then
                While RsTabela.Read
                    dtCarrega.Rows.Add(RsTabela("id"), RsTabela("Plano3"))
                End While
            End If
            RsTabela.Close()
            grdControlPlano3.DataSource = dtCarrega
            grdViewPlano3.OptionsView.ShowAutoFilterRow = True
            grdViewPlano3.OptionsView.ShowGroupPanel = False
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The deepest loader clears only its own grid. Grid 4 has no next level, so its rows are never
    ''' checked for sub-levels.
    ''' </summary>
    Private Sub CarregaInformacoesGridPlano4(ByVal Plano1 As String, Plano2 As String, Plano3 As String)
        Try
            grdControlPlano4.DataSource = Nothing

            Dim dtCarrega As New DataTable
            dtCarrega.Columns.Add("ID", GetType(Double))
            dtCarrega.Columns.Add("Descrição", GetType(String))

            ' Plano4 <> '' excludes records ending at level 3. When grid 4 is empty, the Enter,
            ' Tab or double-click commit in grid 3 sends three levels with vPlano4 blank.
            Sql = "select id, Plano4 from " & FormChamadaPlanoConta & " where excluido = 0 and idloja = '" & EscapaValorSql(Idloja) & "' and Plano1 = '" & EscapaValorSql(Plano1) & "' and Plano2 = '" & EscapaValorSql(Plano2) & "' and Plano3 = '" & EscapaValorSql(Plano3) & "' and Plano4 <> '' Group by Plano4"
            RealizaConecaoMysql(Sql)
            If RsTabela.HasRows() Then
                While RsTabela.Read
                    dtCarrega.Rows.Add(RsTabela("id"), RsTabela("Plano4"))
                End While
            End If
            RsTabela.Close()
            grdControlPlano4.DataSource = dtCarrega
            grdViewPlano4.OptionsView.ShowAutoFilterRow = True
            grdViewPlano4.OptionsView.ShowGroupPanel = False
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Copies vPlano1..vPlano4 into the form whose key is in FormSelecionaPlanoConta, then closes.
    ''' Some callers receive text box or label contents, others receive properties, and one receives
    ''' values through its Ultilitarios member. Keys must match these literals exactly. With an
    ''' unmatched key nothing is written, but the form still closes.
    ''' </summary>
    Private Sub CarregaInformacoesTela()
        Try
            ' Example: FORM_BANCO_DESPESAS fills the four Despesas text boxes on
            ' frm_cadastro_banco, while FORM_BANCO_RECEITAS fills the Receitas boxes on the same
            ' form.
            Select Case FormSelecionaPlanoConta
                Case "ORCAMENTO LANCAMENTO DE CONTAS"
                    frm_orcamento_receita_despesa.txtPlano1.Text = vPlano1
                    frm_orcamento_receita_despesa.lblPlano2.Text = vPlano2
                    frm_orcamento_receita_despesa.lblPlano3.Text = vPlano3
                    frm_orcamento_receita_despesa.lblPlano4.Text = vPlano4

                Case "FINANCEIRO CONCILIACAO FATURAMENTO"
                    ' This caller and the FINANCEIRO CONCILIACAO DE CAIXA caller receive the path
                    ' through properties rather than visible controls.
                    frm_financeiro_faturamento.PlanoConta1 = vPlano1
                    frm_financeiro_faturamento.PlanoConta2 = vPlano2
                    frm_financeiro_faturamento.PlanoConta3 = vPlano3
                    frm_financeiro_faturamento.PlanoConta4 = vPlano4

                Case "FINANCEIRO LANCAMENTO DE CONTAS ALTERACAO CONTAS"
                    frm_financeiro_edita_contas.txtPlano1.Text = vPlano1
                    frm_financeiro_edita_contas.lblPlano2.Text = vPlano2
                    frm_financeiro_edita_contas.lblPlano3.Text = vPlano3
                    frm_financeiro_edita_contas.lblPlano4.Text = vPlano4
                Case "FINANCEIRO CONCILIACAO DE CAIXA"
                    frm_financeiro_concilia_caixa.PlanoConta1 = vPlano1
                    frm_financeiro_concilia_caixa.PlanoConta2 = vPlano2
                    frm_financeiro_concilia_caixa.PlanoConta3 = vPlano3
                    frm_financeiro_concilia_caixa.PlanoConta4 = vPlano4
                Case "FINANCEIRO LANCAMENTO DE CONTAS"
                    frm_financeiro_contas.txtPlano1.Text = vPlano1
                    frm_financeiro_contas.lblPlano2.Text = vPlano2
                    frm_financeiro_contas.lblPlano3.Text = vPlano3
                    frm_financeiro_contas.lblPlano4.Text = vPlano4
                Case "COMPRAS ENTRADA NOTA FISCAL PRODUTO ACERTO"
                    frm_compras_gestor_produto.txtPlano1.Text = vPlano1
                    frm_compras_gestor_produto.txtPlano2.Text = vPlano2
                    frm_compras_gestor_produto.txtPlano3.Text = vPlano3
                    frm_compras_gestor_produto.txtPlano4.Text = vPlano4
                Case "COMPRAS ENTRADA NOTA FISCAL FORNECEDOR ACERTO"
                    frm_compras_gestor.Ultilitarios.PlanoConta1 = vPlano1
                    frm_compras_gestor.Ultilitarios.PlanoConta2 = vPlano2
                    frm_compras_gestor.Ultilitarios.PlanoConta3 = vPlano3
                    frm_compras_gestor.Ultilitarios.PlanoConta4 = vPlano4
                Case "COMPRAS ENTRADA NOTA FISCAL FORNECEDOR"
                    frm_compras_entrada_nota.txtPlanoConta1Fornecedor.Text = vPlano1
                    frm_compras_entrada_nota.txtPlanoConta2Fornecedor.Text = vPlano2
                    frm_compras_entrada_nota.txtPlanoConta3Fornecedor.Text = vPlano3
                    frm_compras_entrada_nota.txtPlanoConta4Fornecedor.Text = vPlano4
                Case "COMPRAS ENTRADA NOTA FISCAL PRODUTO"
                    frm_compras_entrada_nota.txtPlano1.Text = vPlano1
                    frm_compras_entrada_nota.txtPlano2.Text = vPlano2
                    frm_compras_entrada_nota.txtPlano3.Text = vPlano3
                    frm_compras_entrada_nota.txtPlano4.Text = vPlano4
                Case "CADASTRO PRODUTO CENTRO CUSTO DESPESA"
                    frm_cadastro_produto_venda.txtDespesasPlano1.Text = vPlano1
                    frm_cadastro_produto_venda.txtDespesasPlano2.Text = vPlano2
                    frm_cadastro_produto_venda.txtDespesasPlano3.Text = vPlano3
                    frm_cadastro_produto_venda.txtDespesasPlano4.Text = vPlano4
                Case "CADASTRO PRODUTO CENTRO CUSTO RECEITA"
                    frm_cadastro_produto_venda.txtReceitaPlano1.Text = vPlano1
                    frm_cadastro_produto_venda.txtReceitaPlano2.Text = vPlano2
                    frm_cadastro_produto_venda.txtReceitaPlano3.Text = vPlano3
                    frm_cadastro_produto_venda.txtReceitaPlano4.Text = vPlano4
                Case "FORM_OPERADORES"
                    frm_cadastro_operadores.txtPlano1.Text = vPlano1
                    frm_cadastro_operadores.txtPlano2.Text = vPlano2
                    frm_cadastro_operadores.txtPlano3.Text = vPlano3
                    frm_cadastro_operadores.txtPlano4.Text = vPlano4
                Case "FORM_BANCO_DESPESAS"
                    frm_cadastro_banco.txtPlano1Despesas.Text = vPlano1
                    frm_cadastro_banco.txtPlano2Despesas.Text = vPlano2
                    frm_cadastro_banco.txtPlano3Despesas.Text = vPlano3
                    frm_cadastro_banco.txtPlano4Despesas.Text = vPlano4
                Case "FORM_BANCO_RECEITAS"
                    frm_cadastro_banco.txtPlano1Receitas.Text = vPlano1
                    frm_cadastro_banco.txtPlano2Receitas.Text = vPlano2
                    frm_cadastro_banco.txtPlano3Receitas.Text = vPlano3
                    frm_cadastro_banco.txtPlano4Receitas.Text = vPlano4
                Case "FORM_RECEBIMENTO_PAGAMENTO_DESPESA"
                    frm_cadastro_forma_recebimento_pagamento.txtPlano1Despesas.Text = vPlano1
                    frm_cadastro_forma_recebimento_pagamento.txtPlano2Despesas.Text = vPlano2
                    frm_cadastro_forma_recebimento_pagamento.txtPlano3Despesas.Text = vPlano3
                    frm_cadastro_forma_recebimento_pagamento.txtPlano4Despesas.Text = vPlano4
                Case "FORM_RECEBIMENTO_PAGAMENTO_RECEITAS"
                    frm_cadastro_forma_recebimento_pagamento.txtPlano1Receitas.Text = vPlano1
                    frm_cadastro_forma_recebimento_pagamento.txtPlano2Receitas.Text = vPlano2
                    frm_cadastro_forma_recebimento_pagamento.txtPlano3Receitas.Text = vPlano3
                    frm_cadastro_forma_recebimento_pagamento.txtPlano4Receitas.Text = vPlano4
                Case "FORM_FORNECEDORES_DESPESA"
                    frm_fornecedores.txtPlano1Despesas.Text = vPlano1
                    frm_fornecedores.txtPlano2Despesas.Text = vPlano2
                    frm_fornecedores.txtPlano3Despesas.Text = vPlano3
                    frm_fornecedores.txtPlano4Despesas.Text = vPlano4
                Case "FORM_FORNECEDORES_RECEITAS"
                    frm_fornecedores.txtPlano1Receitas.Text = vPlano1
                    frm_fornecedores.txtPlano2Receitas.Text = vPlano2
                    frm_fornecedores.txtPlano3Receitas.Text = vPlano3
                    frm_fornecedores.txtPlano4Receitas.Text = vPlano4
                Case "FORM_CLIENTES_RECEITAS"
                    frm_clientes.txtPlano1Receitas.Text = vPlano1
                    frm_clientes.txtPlano2Receitas.Text = vPlano2
                    frm_clientes.txtPlano3Receitas.Text = vPlano3
                    frm_clientes.txtPlano4Receitas.Text = vPlano4
                Case "FORM_CLIENTES_DESPESAS"
                    frm_clientes.txtPlano1Despesas.Text = vPlano1
                    frm_clientes.txtPlano2Despesas.Text = vPlano2
                    frm_clientes.txtPlano3Despesas.Text = vPlano3
                    frm_clientes.txtPlano4Despesas.Text = vPlano4
                Case "FORM_REVENDA_RECEITA"
                    frm_revenda.txtPlano1.Text = vPlano1
                    frm_revenda.txtPlano2.Text = vPlano2
                    frm_revenda.txtPlano3.Text = vPlano3
                    frm_revenda.txtPlano4.Text = vPlano4

            End Select

            'Fecha form
            VoltaTela()
        Catch ex As Exception
            ' An exception while writing to a caller lands here before VoltaTela runs. The
            ' selection form then stays open and the error is only logged.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Closes without touching the caller's fields. It is used both after a commit and for Escape
    ''' or the back button.
    ''' </summary>
    Private Sub VoltaTela()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only unbinds the four grids; the vPlano values are reset separately in Load.
    ''' </summary>
    Private Sub LimpaCampos()
        Try
            grdControlPlano1.DataSource = Nothing
            grdControlPlano2.DataSource = Nothing
            grdControlPlano3.DataSource = Nothing
            grdControlPlano4.DataSource = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Blanks the caller's four fields just before CarregaInformacoesTela writes them. For keys
    ''' handled in both methods, the net result is simply the new values. Keys not listed here, such
    ''' as the ORCAMENTO, FINANCEIRO and COMPRAS callers, are only overwritten.
    ''' </summary>
    Private Sub LimpaCamposPlanoContas()
        Try
            Select Case FormSelecionaPlanoConta
                Case "FORM_OPERADORES"
                    frm_cadastro_operadores.txtPlano1.Text = ""
                    frm_cadastro_operadores.txtPlano2.Text = ""
                    frm_cadastro_operadores.txtPlano3.Text = ""
                    frm_cadastro_operadores.txtPlano4.Text = ""
                Case "FORM_BANCO_DESPESAS"
                    frm_cadastro_banco.txtPlano1Despesas.Text = ""
                    frm_cadastro_banco.txtPlano2Despesas.Text = ""
                    frm_cadastro_banco.txtPlano3Despesas.Text = ""
                    frm_cadastro_banco.txtPlano4Despesas.Text = ""
                Case "FORM_BANCO_RECEITAS"
                    frm_cadastro_banco.txtPlano1Receitas.Text = ""
                    frm_cadastro_banco.txtPlano2Receitas.Text = ""
                    frm_cadastro_banco.txtPlano3Receitas.Text = ""
                    frm_cadastro_banco.txtPlano4Receitas.Text = ""
                Case "FORM_RECEBIMENTO_PAGAMENTO_DESPESA"
                    frm_cadastro_forma_recebimento_pagamento.txtPlano1Despesas.Text = ""
                    frm_cadastro_forma_recebimento_pagamento.txtPlano2Despesas.Text = ""
                    frm_cadastro_forma_recebimento_pagamento.txtPlano3Despesas.Text = ""
                    frm_cadastro_forma_recebimento_pagamento.txtPlano4Despesas.Text = ""
                Case "FORM_RECEBIMENTO_PAGAMENTO_RECEITAS"
                    frm_cadastro_forma_recebimento_pagamento.txtPlano1Receitas.Text = ""
                    frm_cadastro_forma_recebimento_pagamento.txtPlano2Receitas.Text = ""
                    frm_cadastro_forma_recebimento_pagamento.txtPlano3Receitas.Text = ""
                    frm_cadastro_forma_recebimento_pagamento.txtPlano4Receitas.Text = ""
                Case "FORM_FORNECEDORES_DESPESA"
                    frm_fornecedores.txtPlano1Despesas.Text = ""
                    frm_fornecedores.txtPlano2Despesas.Text = ""
                    frm_fornecedores.txtPlano3Despesas.Text = ""
                    frm_fornecedores.txtPlano4Despesas.Text = ""
                Case "FORM_FORNECEDORES_RECEITAS"
                    frm_fornecedores.txtPlano1Receitas.Text = ""
                    frm_fornecedores.txtPlano2Receitas.Text = ""
                    frm_fornecedores.txtPlano3Receitas.Text = ""
                    frm_fornecedores.txtPlano4Receitas.Text = ""
                Case "FORM_CLIENTES_RECEITAS"
                    frm_clientes.txtPlano1Receitas.Text = ""
                    frm_clientes.txtPlano2Receitas.Text = ""
                    frm_clientes.txtPlano3Receitas.Text = ""
                    frm_clientes.txtPlano4Receitas.Text = ""
                Case "REVENDA_RECEITA"
                    frm_revenda.txtPlano1.Text = ""
                    frm_revenda.txtPlano2.Text = ""
                    frm_revenda.txtPlano3.Text = ""
                    frm_revenda.txtPlano4.Text = ""
            End Select

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the plan editor for the current table and reloads grid 1 afterwards. Permission is
    ''' checked against the logged-in operator's profile: plano_receita when the table is
    ''' gw_planoreceita, plano_despesa for anything else. ShowDialog blocks until the editor closes,
    ''' so the reload that follows sees any rows just added.
    ''' </summary>
    Private Sub NovoPlanoConta()
        Try
            If FormChamadaPlanoConta = "gw_planoreceita" Then
                If VerificaPermissaoUsuario(PerfildoOperadorLogado, "plano_receita") = True Then
                    FormChamadaPlanoConta = "gw_planoreceita"
                    Frm_plano_conta_receita_despesa.ControlBox = False
                    Frm_plano_conta_receita_despesa.ShowDialog()
                    CarregaInformacoesGridPlano1()
                Else
                    ' On refusal only a message is shown; the grids and the selection are left as
                    ' they were.
                    MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                End If
            Else
                If VerificaPermissaoUsuario(PerfildoOperadorLogado, "plano_despesa") = True Then
                    ' Any table name other than gw_planoreceita is replaced here. The reload below
                    ' and all later queries in this form then read gw_planodespesa.
                    FormChamadaPlanoConta = "gw_planodespesa"
                    Frm_plano_conta_receita_despesa.ControlBox = False
                    Frm_plano_conta_receita_despesa.ShowDialog()
                    CarregaInformacoesGridPlano1()
                Else
                    MsgBox("Acesso insuficiente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                End If
            End If
        Catch ex As Exception
            ' Unlike the other handlers, this one also passes the exception object itself to
            ' GravaErroGeral.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The back button closes without returning a selection.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        'Fecha form
        VoltaTela()
    End Sub

    ''' <summary>
    ''' A click takes the focused row as level 1 and rebuilds grid 2 for it. The RowCount and
    ''' Nothing checks cover an empty grid and a focused row with no DataRow behind it.
    ''' </summary>
    Private Sub grdPlano1_Click(sender As Object, e As EventArgs) Handles grdControlPlano1.Click
        Try
            Dim dRow As DataRow

            If grdViewPlano1.RowCount > 0 Then

                dRow = grdViewPlano1.GetFocusedDataRow
                If Not IsNothing(dRow) Then
                    vPlano1 = dRow.Item("Descrição").ToString
                    vPlano2 = ""
                    vPlano3 = ""
                    vPlano4 = ""
                    CarregaInformacoesGridPlano2(dRow.Item("Descrição").ToString)
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub grdPlano2_Click(sender As Object, e As EventArgs) Handles grdControlPlano2.Click
        Try
            Dim dRow As DataRow

            If grdViewPlano2.RowCount > 0 Then

                dRow = grdViewPlano2.GetFocusedDataRow
                If Not IsNothing(dRow) Then
                    vPlano2 = dRow.Item("Descrição").ToString
                    vPlano3 = ""
                    vPlano4 = ""
                    ' vPlano1 is the level-1 choice still in effect; grid 3's query needs both
                    ' levels.
                    CarregaInformacoesGridPlano3(vPlano1, dRow.Item("Descrição").ToString)
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub grdPlano3_Click(sender As Object, e As EventArgs) Handles grdControlPlano3.Click
        Try
            Dim dRow As DataRow

            If grdViewPlano3.RowCount > 0 Then

                dRow = grdViewPlano3.GetFocusedDataRow
                If Not IsNothing(dRow) Then
                    vPlano3 = dRow.Item("Descrição").ToString
                    vPlano4 = ""
                    CarregaInformacoesGridPlano4(vPlano1, vPlano2, dRow.Item("Descrição").ToString)
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' A click in grid 4 only records the choice; committing takes a double-click, Enter or Tab.
    ''' </summary>
    Private Sub grdPlano4_Click(sender As Object, e As EventArgs) Handles grdControlPlano4.Click
        Try
            Dim dRow As DataRow

            If grdViewPlano4.RowCount > 0 Then

                dRow = grdViewPlano4.GetFocusedDataRow
                If Not IsNothing(dRow) Then
                    vPlano4 = dRow.Item("Descrição").ToString
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Order matters here. The grids are unbound before their columns are rebuilt, and the columns
    ''' exist before grid 1 is bound. vPlano1 must start empty for grid 1's Enter and Tab fallback
    ''' to take the focused row.
    ''' </summary>
    Private Sub frm_seleciona_plano_conta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            vPlano1 = ""
            vPlano2 = ""
            vPlano3 = ""
            vPlano4 = ""
            LimpaCampos()
            CriaEstruturaGridsPlano()
            CarregaInformacoesGridPlano1()

            ' Focus goes to grid 1 only when it has something to choose, so keyboard use can start
            ' at once.
            If grdViewPlano1.RowCount > 0 Then
                grdControlPlano1.Select()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Drives level 1 from the keyboard. Navigation keys reload grid 2 from the focused row, and
    ''' grid 1's KeyUp handler repeats this when the key is released. Enter and Tab move into grid 2
    ''' when it has rows; otherwise they commit level 1 alone.
    ''' </summary>
    Private Sub grdPlano1_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlPlano1.KeyDown
        Try
            Dim dRow As DataRow
            'Foca a descrição do grid

            dRow = grdViewPlano1.GetFocusedDataRow

            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then
                If grdViewPlano1.RowCount > 0 Then
                    If Not IsNothing(dRow) Then
                        vPlano1 = dRow.Item("Descrição").ToString
                        vPlano2 = ""
                        vPlano3 = ""
                        vPlano4 = ""
                        CarregaInformacoesGridPlano2(dRow.Item("Descrição").ToString)
                    End If
                End If
            End If

            ' Covers Enter or Tab pressed before any row was chosen, as right after Load when
            ' vPlano1 is still empty. Example: the form opens on row A and Enter is pressed.
            ' vPlano1 becomes A and grid 2 is loaded. If A has no Plano2 rows, the caller receives
            ' A and three empty strings and the form closes. Once vPlano1 is set, this step is
            ' skipped and the earlier choice stands.
            If (e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Tab) AndAlso vPlano1 = "" AndAlso Not IsNothing(dRow) Then
                vPlano1 = dRow.Item("Descrição").ToString
                vPlano2 = ""
                vPlano3 = ""
                vPlano4 = ""
                CarregaInformacoesGridPlano2(vPlano1)
            End If

            ' Enter and Tab behave the same here. The RowCount test below depends on grid 2 having
            ' just been loaded for the current vPlano1.
            If e.KeyCode = Keys.Enter Then
                If grdViewPlano2.RowCount > 0 Then
                    grdControlPlano2.Select()
                Else
                    ' Clearing comes before writing, and CarregaInformacoesTela closes the form as
                    ' its last step.
                    LimpaCamposPlanoContas()
                    CarregaInformacoesTela()
                End If

            ElseIf e.KeyCode = Keys.Tab Then
                If grdViewPlano2.RowCount > 0 Then
                    grdControlPlano2.Select()
                Else
                    LimpaCamposPlanoContas()
                    CarregaInformacoesTela()
                End If

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Works like grid 1 one level down, with Shift plus Enter or Tab returning to grid 1.
    ''' </summary>
    Private Sub grdPlano2_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlPlano2.KeyDown
        Try
            Dim dRow As DataRow

            dRow = grdViewPlano2.GetFocusedDataRow
            'Foca a descrição do grid
            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then
                If grdViewPlano2.RowCount > 0 Then
                    If Not IsNothing(dRow) Then
                        vPlano2 = dRow.Item("Descrição").ToString
                        vPlano3 = ""
                        vPlano4 = ""
                        CarregaInformacoesGridPlano3(vPlano1, dRow.Item("Descrição").ToString)
                    End If
                End If
            End If

            ' The Shift test sits inside the RowCount check. When grid 3 is empty, even
            ' Shift+Enter commits the path instead of going back.
            If e.KeyCode = Keys.Enter Then
                If grdViewPlano3.RowCount > 0 Then
                    If e.Shift = True Then
                        grdControlPlano1.Select()
                    Else
                        grdControlPlano3.Select()
                    End If
                Else
                    LimpaCamposPlanoContas()
                    CarregaInformacoesTela()
                End If

            ElseIf e.KeyCode = Keys.Tab Then
                If grdViewPlano3.RowCount > 0 Then
                    If e.Shift = True Then
                        grdControlPlano1.Select()
                    Else
                        grdControlPlano3.Select()
                    End If
                Else
                    LimpaCamposPlanoContas()
                    CarregaInformacoesTela()
                End If
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors grid 2 at level 3: Shift goes back to grid 2, and an empty grid 4 ends the path at
    ''' level 3 and commits it.
    ''' </summary>
    Private Sub grdPlano3_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlPlano3.KeyDown
        Try
            Dim dRow As DataRow

            dRow = grdViewPlano3.GetFocusedDataRow
            'Foca a descrição do grid
            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageUp Or e.KeyCode = Keys.PageDown Then
                If grdViewPlano3.RowCount > 0 Then
                    If Not IsNothing(dRow) Then
                        vPlano3 = dRow.Item("Descrição").ToString
                        vPlano4 = ""
                        CarregaInformacoesGridPlano4(vPlano1, vPlano2, dRow.Item("Descrição").ToString)
                    End If
                End If
            End If

            ' KeyValue carries the key code without modifier bits, so Shift+Enter still matches
            ' and reaches the Shift branch.
            If e.KeyValue = Keys.Enter Then
                If grdViewPlano4.RowCount > 0 Then
                    If e.Shift = True Then
                        grdControlPlano2.Select()
                    Else
                        grdControlPlano4.Select()
                    End If

                Else
                    LimpaCamposPlanoContas()
                    CarregaInformacoesTela()
                End If

            ElseIf e.KeyCode = Keys.Tab Then
                If grdViewPlano4.RowCount > 0 Then
                    If e.Shift = True Then
                        grdControlPlano2.Select()
                    Else
                        grdControlPlano4.Select()
                    End If
                Else
                    LimpaCamposPlanoContas()
                    CarregaInformacoesTela()
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try

    End Sub

    ''' <summary>
    ''' Grid 4 has no next level, so navigation keys only update vPlano4. Enter or Tab commit the
    ''' whole path, and Shift with either goes back to grid 3.
    ''' </summary>
    Private Sub grdPlano4_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlPlano4.KeyDown
        Try
            Dim dRow As DataRow

            dRow = grdViewPlano4.GetFocusedDataRow
            'Foca a descrição do grid
            If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
                If grdViewPlano4.RowCount > 0 Then
                    If Not IsNothing(dRow) Then
                        vPlano4 = dRow.Item("Descrição").ToString
                    End If
                End If

            End If

            If e.KeyValue = Keys.Enter Then
                If e.Shift = True Then
                    grdControlPlano3.Select()
                Else
                    LimpaCamposPlanoContas()
                    CarregaInformacoesTela()
                End If
            ElseIf e.KeyCode = Keys.Tab Then
                If e.Shift = True Then
                    grdControlPlano3.Select()
                Else
                    LimpaCamposPlanoContas()
                    CarregaInformacoesTela()
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Escape closes without writing anything, leaving the caller's fields as they were. F3 runs
    ''' the same action as the new button.
    ''' </summary>
    Private Sub frm_seleciona_plano_conta_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            'Escape
            If e.KeyCode = Keys.Escape Then
                VoltaTela()
            End If

            'F3 inclui novo plano de contas
            If e.KeyCode = Keys.F3 Then
                NovoPlanoConta()
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' A double-click commits level 2 only when grid 3 is empty. The Click handler raised by the
    ''' same clicks has just loaded grid 3 for this row, so the test asks whether that row has
    ''' sub-levels. Otherwise nothing more happens and the user continues in grid 3.
    ''' </summary>
    Private Sub grdPlano2_DoubleClick(sender As Object, e As EventArgs) Handles grdControlPlano2.DoubleClick
        Try
            If Not grdViewPlano3.RowCount > 0 Then
                LimpaCamposPlanoContas()
                CarregaInformacoesTela()
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Works the same one level down: it commits only when the clicked Plano3 has no Plano4 rows.
    ''' </summary>
    Private Sub grdPlano3_DoubleClick(sender As Object, e As EventArgs) Handles grdControlPlano3.DoubleClick
        Try
            If Not grdViewPlano4.RowCount > 0 Then
                LimpaCamposPlanoContas()
                CarregaInformacoesTela()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Grid 4 is the last level, so a double-click here always commits.
    ''' </summary>
    Private Sub grdPlano4_DoubleClick(sender As Object, e As EventArgs) Handles grdControlPlano4.DoubleClick
        Try
            LimpaCamposPlanoContas()
            CarregaInformacoesTela()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike grid 1's KeyUp, this handler has no key filter. Releasing any key in grid 2 blanks
    ''' vPlano3 and vPlano4 and reloads grid 3 from the focused row, so grid 3 follows whatever row
    ''' the key left focused.
    ''' </summary>
    Private Sub grdPlano2_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlPlano2.KeyUp
        Try
            Dim dRow As DataRow

            dRow = grdViewPlano2.GetFocusedDataRow
            If grdViewPlano2.RowCount > 0 Then
                If Not IsNothing(dRow) Then
                    vPlano2 = dRow.Item("Descrição").ToString
                    vPlano3 = ""
                    vPlano4 = ""
                    CarregaInformacoesGridPlano3(vPlano1, dRow.Item("Descrição").ToString)
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Any key release in grid 3 re-reads its focused row, blanks vPlano4 and reloads grid 4 for
    ''' the full three-level path.
    ''' </summary>
    Private Sub grdPlano3_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlPlano3.KeyUp
        Try
            Dim dRow As DataRow

            dRow = grdViewPlano3.GetFocusedDataRow
            If grdViewPlano3.RowCount > 0 Then
                If Not IsNothing(dRow) Then
                    vPlano3 = dRow.Item("Descrição").ToString
                    vPlano4 = ""
                    CarregaInformacoesGridPlano4(vPlano1, vPlano2, dRow.Item("Descrição").ToString)
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Any key release in grid 4 keeps vPlano4 in step with the focused row; no grid is reloaded.
    ''' </summary>
    Private Sub grdPlano4_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlPlano4.KeyUp
        Try
            Dim dRow As DataRow

            dRow = grdViewPlano4.GetFocusedDataRow
            If grdViewPlano4.RowCount > 0 Then
                If Not IsNothing(dRow) Then
                    vPlano4 = dRow.Item("Descrição").ToString
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Limited to navigation keys, so releasing Enter or Tab in grid 1 does not reload grid 2 again
    ''' after KeyDown has already moved focus or committed.
    ''' </summary>
    Private Sub grdPlano1_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlPlano1.KeyUp
        Try
            Dim dRow As DataRow

            If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Or e.KeyCode = Keys.PageDown Or e.KeyCode = Keys.PageUp Then
                dRow = grdViewPlano1.GetFocusedDataRow
                If grdViewPlano1.RowCount > 0 Then
                    If Not IsNothing(dRow) Then
                        vPlano1 = dRow.Item("Descrição").ToString
                        vPlano2 = ""
                        vPlano3 = ""
                        vPlano4 = ""
                        CarregaInformacoesGridPlano2(dRow.Item("Descrição").ToString)
                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' The new button does the same as F3: permission check, plan editor, then a reload of grid 1.
    ''' </summary>
    Private Sub btnNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        NovoPlanoConta()
    End Sub
End Class
