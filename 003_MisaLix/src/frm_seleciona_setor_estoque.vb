' Lets the user pick a stock sector from a grid and sends the choice back to whichever form opened
' it. On load, the sectors of one store are read from gw_setores_estoque into a DataTable; when a
' configuration flag asks for it, each sector is kept only if the operator's profile may see it.
' Enter or a double-click on a row closes this form and writes the sector code and description
' into the caller's fields. The caller is chosen by the shared FormSetorEstoque string, which the
' opener must set before showing this form; FormSetorEstoqueLoja can pick another store and is
' reset to 0 after every load.
Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars
Imports System.Data
Imports System.Math
Imports MySql.Data.MySqlClient
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.ButtonEdit
Imports DevExpress.XtraReports.UI
Public Class frm_seleciona_setor_estoque

#Region "VARIAVEIS GLOBAIS"
    ''' <summary>
    ''' Created and released around each company-name lookup rather than kept for the form's
    ''' lifetime.
    ''' </summary>
    Dim utilitario As cls_utilitarios
#End Region

#Region "ROTINAS"
    ''' <summary>
    ''' Rebuilds the grid from scratch; columns are cleared first so reopening the form does not add
    ''' duplicate columns.
    ''' </summary>
    Private Sub CarregaGridSetorEstoque()
        Try
            Dim cols As Base.ColumnView = DirectCast(grdControlSetorEstoque.MainView, Base.ColumnView)
            cols.Columns.Clear()

            Dim col0 As GridColumn = cols.Columns.AddField("id")
            ' Setting VisibleIndex to the current column count places each new column after the
            ' ones already added.
            col0.VisibleIndex = Me.grdViewSetorEstoque.Columns.Count
            col0.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            col0.OptionsColumn.AllowEdit = False
            col0.OptionsFilter.AllowFilter = True
            ' Hidden, but kept in the bound table so a selection can still read the sector code.
            col0.Visible = False

            Dim col1 As GridColumn = cols.Columns.AddField("Descrição")
            col1.VisibleIndex = Me.grdViewSetorEstoque.Columns.Count
            col1.DisplayFormat.FormatType.ToString()
            col1.OptionsColumn.AllowEdit = False
            col1.OptionsFilter.AllowFilter = True
            ' coloca a descrição disponivel com varias linhas
            Dim descricao As New RepositoryItemMemoEdit
            col1.ColumnEdit = descricao

            Dim col2 As GridColumn = cols.Columns.AddField("Loja")
            col2.VisibleIndex = Me.grdViewSetorEstoque.Columns.Count
            col2.DisplayFormat.FormatType.ToString()
            col2.OptionsColumn.AllowEdit = False
            col2.OptionsFilter.AllowFilter = True
            ' coloca a descrição disponivel com varias linhas
            Dim Loja As New RepositoryItemMemoEdit
            col2.ColumnEdit = Loja

            ' Unbinds the old data before the new table is assembled.
            grdControlSetorEstoque.DataSource = Nothing
            Dim dt As New DataTable
            Dim _NomeEmpresa As String = ""

            ' se estiver mais de uma loja traz os setores de estoques das outras lojas 
            Dim tabelasoutraloja As New DataTable
            Dim dtProduto As New DataTable
            tabelasoutraloja.Columns.Add("id", GetType(System.Double))
            tabelasoutraloja.Columns.Add("Descrição", GetType(System.String))
            tabelasoutraloja.Columns.Add("Loja", GetType(System.String))

            ' A set FormSetorEstoqueLoja lists the sectors of that store; otherwise the sectors of
            ' the current store idloja are listed.
            If FormSetorEstoqueLoja <> Nothing Then
                utilitario = Nothing
                utilitario = New cls_utilitarios
                _NomeEmpresa = utilitario.ObterNomeEmpresaPeloCodigoInformado(FormSetorEstoqueLoja)
                utilitario = Nothing

                ' Grouping by descricao merges sectors with the same name into one row carrying
                ' the smallest id, e.g. two "ALMOXARIFADO" rows with ids 5 and 9 show once with id
                ' 5; excluded and deactivated sectors are left out.
                dt = RealizaConecaoMysqlDataTable("SELECT MIN(id) AS id, descricao  FROM gw_setores_estoque WHERE excluido = 0 and idloja = '" & FormSetorEstoqueLoja & "' and desativado=0 group by descricao order by descricao asc")
            Else
                utilitario = Nothing
                utilitario = New cls_utilitarios
                _NomeEmpresa = utilitario.ObterNomeEmpresaPeloCodigoInformado(idloja)
                utilitario = Nothing
                dt = RealizaConecaoMysqlDataTable("SELECT MIN(id) AS id, descricao FROM gw_setores_estoque WHERE excluido = 0 and idloja = '" & idloja & "' and desativado=0 group by descricao order by descricao asc")

            End If

            If dt.Rows.Count > 0 Then
                Dim i As Integer
                For i = 0 To dt.Rows.Count - 1

                    ' With restriction on, a sector is shown only if gw_perfil_estoque has a
                    ' non-excluded row for the operator's profile and that sector's description;
                    ' one query runs per sector.
                    If ConfiguracaoSistema.Operacoes.EstoqueSetorRestringir = True Then
                        '  verifica se perfil pode ver o estoque
                        dtProduto = RealizaConecaoMysqlDataTable("select * from gw_perfil_estoque where idloja='" & idloja & "' and excluido=0 and perfil='" & MySqlHelper.EscapeString("" & PerfildoOperadorLogado) & "' and estoque='" & MySqlHelper.EscapeString(dt.Rows(i)("descricao").ToString()) & "'")
                        If dtProduto.Rows.Count > 0 Then
                            tabelasoutraloja.Rows.Add(dt.Rows(i)("id"), dt.Rows(i)("descricao"), _NomeEmpresa)
                        End If
                    Else
                        ' Without restriction every sector found is shown, each tagged with the
                        ' same store name.
                        tabelasoutraloja.Rows.Add(dt.Rows(i)("id"), dt.Rows(i)("descricao"), _NomeEmpresa)
                    End If


                Next
            End If

            grdControlSetorEstoque.DataSource = tabelasoutraloja
            dt = Nothing
            grdViewSetorEstoque.BestFitColumns()
            ' Lets the multi-line memo editors of the description and store columns grow the row
            ' height.
            grdViewSetorEstoque.OptionsView.RowAutoHeight = True
            grdViewSetorEstoque.OptionsView.ShowAutoFilterRow = True

            ' utilizado quando o formulario de transferencia estiver de estoque com codigo de loja diferente deve abrir soh os setores de estoque daquela outra empresa
            FormSetorEstoqueLoja = 0

        Catch ex As Exception
            ' Errors are logged and not rethrown, so the form can open with an empty or unbound
            ' grid.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Closes this form first and then fills the caller's fields; a FormSetorEstoque value not
    ''' listed below writes nothing, though the form is still closed.
    ''' </summary>
    Private Sub CarregaSetorEstoque(ByVal vCodigoSetorEstoque As Double, ByVal vDescricaoSetorEstoque As String)
        Try
            Voltar()

            ' Some callers get only the description, others both the code and the description.
            Select Case FormSetorEstoque

                Case "LANCAMENTO PRODUTO ORCAMENTO"
                    frm_orcamento_transferencia.txtSetorEstoque.Text = vDescricaoSetorEstoque


                Case "FORM_INVENTARIO"
                    ' The code arrives as a Double parsed from the grid text and is turned back
                    ' into text here, e.g. "12" becomes 12 and then "12".
                    frm_inventario.txtCodigoSetorEstoque.Text = vCodigoSetorEstoque
                    frm_inventario.txtDescricaoSetorEstoque.Text = vDescricaoSetorEstoque

                Case "ESTOQUE SAIDA REQUISICAO"
                    frm_requisicao_mercadoria.txtDescricaoEstoqueSaida.Text = vDescricaoSetorEstoque

                Case "ESTOQUE ENTRADA REQUISICAO"
                    frm_requisicao_mercadoria.txtDescricaoEstoqueEntrada.Text = vDescricaoSetorEstoque

                Case "ESTOQUE SAIDA PRODUCAO"
                    frm_producao.txtCodigoSetorEstoqueSaida.Text = vCodigoSetorEstoque
                    frm_producao.txtDescricaoEstoqueSaida.Text = vDescricaoSetorEstoque

                Case "ESTOQUE ENTRADA PRODUCAO"
                    frm_producao.txtCodigoSetorEstoqueEntrada.Text = vCodigoSetorEstoque
                    frm_producao.txtDescricaoEstoqueEntrada.Text = vDescricaoSetorEstoque

                Case "ESTOQUE SAIDA TRANFERENCIA"
                    frm_transferencia_estoque.txtCodigoEstoqueSaida.Text = vCodigoSetorEstoque
                    frm_transferencia_estoque.txtDescricaoEstoqueSaida.Text = vDescricaoSetorEstoque

                Case "ESTOQUE ENTRADA TRANFERENCIA"

                    frm_transferencia_estoque.txtCodigoEstoqueEntrada.Text = vCodigoSetorEstoque
                    frm_transferencia_estoque.txtDescricaoEstoqueEntrada.Text = vDescricaoSetorEstoque

                Case "ESTOQUE SOLICITACAO"

                    frm_estoque_solicitacao_mercadoria.txtCodigoSetorEstoque.Text = vCodigoSetorEstoque
                    frm_estoque_solicitacao_mercadoria.txtDescricaoEstoque.Text = vDescricaoSetorEstoque

                Case "ESTOQUE FICHA KARDEX"
                    frm_ficha_kardex.txtDescricaoSetorEstoque.Text = vDescricaoSetorEstoque

                Case "ESTOQUE SOLICITACAO COMPRAS"
                    frm_solicitacao_compras.txtCodigoSetorEstoque.Text = vCodigoSetorEstoque
                    frm_solicitacao_compras.txtDescricaoEstoque.Text = vDescricaoSetorEstoque

                Case "ESTOQUE COMPRAS COTACAO"
                    frm_cotacao_compras.txtCodigoSetorEstoque.Text = vCodigoSetorEstoque
                    frm_cotacao_compras.txtDescricaoEstoque.Text = vDescricaoSetorEstoque
                Case "ESTOQUE SOLICITACAO TRANSFERENCIA"
                    frm_solicitacao_transferencia_estoque.txtCodigoSetorEstoque.Text = vCodigoSetorEstoque
                    frm_solicitacao_transferencia_estoque.txtDescricaoSetorEstoqueSolicitacao.Text = vDescricaoSetorEstoque

            End Select

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Used by every way out of the form, with or without a selection.
    ''' </summary>
    Private Sub Voltar()
        Try
            Me.Close()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

#End Region

#Region "FORMULARIO"

    Private Sub frm_seleciona_setor_estoque_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            CarregaGridSetorEstoque()
            ' Shows the global NomeFantasia in the caption, whichever store's sectors are listed.
            lblEmpresa.Caption = NomeFantasia

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub frm_seleciona_setor_estoque_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape closes the form without returning a sector.
            If e.KeyCode = Keys.Escape Then
                Voltar()
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnVoltar.ItemClick
        Voltar()
    End Sub

    Private Sub grdControlSetorEstoque_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlSetorEstoque.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Both checks are needed: the grid can be empty, or the focus can be somewhere
                ' that has no data row behind it.
                If grdViewSetorEstoque.RowCount > 0 Then
                    Dim DataRow As DataRow = grdViewSetorEstoque.GetFocusedDataRow()
                    If Not IsNothing(DataRow) Then
                        ' The string id is converted implicitly to the Double parameter; it comes
                        ' from the hidden "id" column.
                        CarregaSetorEstoque(DataRow("id").ToString(), DataRow("Descrição").ToString())
                    End If
                End If
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    ''' <summary>
    ''' Does the same as Enter, so a mouse double-click also selects the focused sector.
    ''' </summary>
    Private Sub grdControlSetorEstoque_DoubleClick(sender As Object, e As EventArgs) Handles grdControlSetorEstoque.DoubleClick
        Try
            If grdViewSetorEstoque.RowCount > 0 Then
                Dim DataRow As DataRow = grdViewSetorEstoque.GetFocusedDataRow()
                If Not IsNothing(DataRow) Then
                    CarregaSetorEstoque(DataRow("id").ToString(), DataRow("Descrição").ToString())
                End If
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

#End Region

End Class
