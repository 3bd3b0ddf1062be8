''' <summary>
''' Shows the store's open cards as a column of drawn tiles, with a grid listing the items of the
''' chosen card. All the data comes from gw_mov_mesas, filtered on the shared Idloja with
''' excluido=0, finalizado=1 and baixa=0. On load it defines the product grid columns, styles the
''' card view and loads the cards. Loading the cards also fills the count and value labels and shows
''' the first card's items; the custom-draw handler is attached last. Clicking a card reloads the
''' item grid for it. F5 or BarButtonItem1 puts the focused card number into
''' MesaCartaoInformadoTeclado and frm_vendas_balcao, closes this form and makes the sales form
''' reload its sold items.
''' </summary>
Public Class frm_mapa

#Region "volta tela"
    ''' <summary>
    ''' Escape, BarButtonItem2 and a completed selection all leave through this method; it sets
    ''' Enabled back to True before the form closes.
    ''' </summary>
    Private Sub VoltaTela()
        Me.Enabled = True
        Me.Close()
    End Sub
#End Region

#Region "carrega cartao selecionado"
    ''' <summary>
    ''' Does nothing when the card view has no rows or no focused row. The card number is stored and
    ''' written to the sales form before this form closes, and the sales form's
    ''' CarregaProdutosVendidos runs only after the close. Focus then goes to txtatendente when it
    ''' is visible, otherwise to txtcodigo.
    ''' </summary>
    Private Sub CarregaCartaoSelecionado()
        Try
            If Me.lytViewCartao.RowCount > 0 Then
                Dim ObjCartao As DataRow = Me.lytViewCartao.GetFocusedDataRow()
                If Not IsNothing(ObjCartao) Then
                    ' The cartao column is typed Double in CarregaCartao, so card 12 becomes the
                    ' text "12".
                    MesaCartaoInformadoTeclado = ObjCartao("cartao").ToString
                    frm_vendas_balcao.txtcartao.Text = MesaCartaoInformadoTeclado
                    VoltaTela()
                    frm_vendas_balcao.CarregaProdutosVendidos()
                    If frm_vendas_balcao.txtatendente.Visible Then
                        frm_vendas_balcao.txtatendente.Select()
                    Else
                        frm_vendas_balcao.txtcodigo.Select()
                    End If

                End If
            End If

        Catch ex As Exception
            ' Errors are logged through GravaErroGeral with the Err number, description and
            ' exception, and are not rethrown.
            GravaErroGeral(Err.Number.ToString, Err.Description, ex)
        End Try
    End Sub

#End Region

#Region "voltar"
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Call VoltaTela()
    End Sub
#End Region

#Region "funcoes teclado"
    Private Sub frm_mapa_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If Me.Enabled = False Then 'pedido somente consulta
            Exit Sub
        End If

        If e.KeyCode = Keys.Escape Then 'volta
            Call VoltaTela()
        End If

        ' F5 runs the same selection as BarButtonItem1. Escape and F5 are tested separately, but
        ' one KeyDown event carries only one key code.
        If e.KeyCode = Keys.F5 Then
            Call CarregaCartaoSelecionado()
        End If
    End Sub
#End Region

#Region "load"
    Private Sub frm_mapa_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Enabled = True

        ' The captions and their order match the DataTable columns built in CarregaProdutos. Money
        ' columns use {0:c2} and Qtd uses {0:n3}, so a quantity of 1.5 shows three decimals. Only
        ' this first call passes True as the third argument.
        Call CriaColunaGridGeral(grdViewProduto, grdControlProduto, True, "Código", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
        Call CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "Descrição", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
        Call CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "Unitário", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
        Call CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "Qtd", DevExpress.Utils.FormatType.Numeric, False, False, "{0:n3}", True, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
        Call CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "Und", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
        Call CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "SubTotal", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", True, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
        Call CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "Acréscimo", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", True, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
        Call CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "Desconto", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", True, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
        Call CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "Total", DevExpress.Utils.FormatType.Numeric, False, False, "{0:c2}", True, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
        Call CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "Atendente", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)
        Call CriaColunaGridGeral(grdViewProduto, grdControlProduto, False, "Data", DevExpress.Utils.FormatType.DateTime, False, False, "", False, True, True, False, "", True, False, 0, False, True, "", DevExpress.Data.SummaryItemType.Sum)

        ' The card view is styled before any data is bound. CarregaCartao also loads the first
        ' card's items, so both grids are filled when the form opens.
        Call CriaColunaCartao()
        Call CarregaCartao()
        AddHandler lytViewCartao.CustomDrawCardFieldValue, AddressOf lytViewCartao_CustomDrawCardFieldValue

    End Sub
#End Region

#Region "escapa sql"
    ''' <summary>
    ''' Doubles every backslash, then every single quote, so a'b\c becomes a''b\\c; inside a
    ''' single-quoted MySQL literal this reads back as the original text.
    ''' </summary>
    Private Function EscapaSql(ByVal valor As String) As String
        Return Replace(Replace(valor, "\", "\\"), "'", "''")
    End Function
#End Region

#Region "carregaprodutos"
    ''' <summary>
    ''' Builds a fresh eleven-column table from the gw_mov_mesas rows whose mesa equals the given
    ''' card, ordered oldest first by datahora, and binds it to the product grid. When nothing
    ''' matches, the grid is still rebound to an empty table that has headers and a footer.
    ''' </summary>
    Private Sub CarregaProdutos(ByVal NumeroCartao As String)
        Try
            Dim dtscartao As New DataTable
            Dim dts As New DataTable

            dtscartao.Columns.Add("Código", GetType(Double))
            dtscartao.Columns.Add("Descrição", GetType(String))
            dtscartao.Columns.Add("Unitário", GetType(Double))
            dtscartao.Columns.Add("Qtd", GetType(Double))
            dtscartao.Columns.Add("Und", GetType(String))
            dtscartao.Columns.Add("SubTotal", GetType(Double))
            dtscartao.Columns.Add("Acréscimo", GetType(Double))
            dtscartao.Columns.Add("Desconto", GetType(Double))
            dtscartao.Columns.Add("Total", GetType(Double))
            dtscartao.Columns.Add("Atendente", GetType(String))
            dtscartao.Columns.Add("Data", GetType(String))

            prgbarra.EditValue = 0
            dts = RealizaConecaoMysqlDinamicaDataTable("select * from gw_mov_mesas where excluido=0 and idloja='" & EscapaSql(Idloja) & "' and baixa=0 and finalizado=1 and mesa='" & EscapaSql(NumeroCartao) & "' order by datahora asc", 1, 30, True)
            If dts.Rows.Count > 0 Then
                ' The bar's maximum is the row count and each row sets it to i + 1, so three rows
                ' show 1, 2, 3 before the bar is hidden after binding.
                prgbarra2.Properties.Maximum = dts.Rows.Count
                prgbarra2.Visible = True
                For i As Integer = 0 To dts.Rows.Count - 1 Step 1
                    prgbarra2.EditValue = i + 1
                    ' Values are added by position, so the source fields must stay in the column
                    ' order declared above.
                    dtscartao.Rows.Add(dts.Rows(i)("codigo_produto"), dts.Rows(i)("descricao_produto"), dts.Rows(i)("unitario"), dts.Rows(i)("qtd"), dts.Rows(i)("unidade"), dts.Rows(i)("subtotal"), dts.Rows(i)("acrescimo"), dts.Rows(i)("desconto"), dts.Rows(i)("total"), dts.Rows(i)("nome_atendente"), dts.Rows(i)("datahora"))
                Next i

            End If

            ' Clearing the DataSource first drops the previous binding before the new table is
            ' attached.
            grdControlProduto.DataSource = Nothing
            grdControlProduto.DataSource = dtscartao
            grdViewProduto.OptionsView.ShowFooter = True

            ' A 12-point font with the current row font's name is used for the header, rows and
            ' footer. BestFitColumns runs afterwards, so column widths fit the larger text.
            Dim font As Font = New Font(grdViewProduto.Appearance.Row.Font.Name, 12)

            grdViewProduto.Appearance.HeaderPanel.Font = font
            grdViewProduto.Appearance.Row.Font = font
            grdViewProduto.Appearance.FooterPanel.Font = font
            grdViewProduto.BestFitColumns()
            prgbarra2.Visible = False
        Catch ex As Exception
            GravaErroGeral(Err.Number.ToString, Err.Description, ex)
        End Try

    End Sub
#End Region

#Region "carregacartao"
    ''' <summary>
    ''' A single query sums total per mesa, sorted by cartao. Groups with a null sum are skipped.
    ''' The first remaining card is the one whose items are shown. For example, card 3 (fechada 1,
    ''' total 10) and card 5 (fechada 0, total 25.5) give one closed, one open, two in all, a value
    ''' of 35.50, and the items of card 3.
    ''' </summary>
    Private Sub CarregaCartao()
        Try
            Dim dtscartao As New DataTable
            Dim dts As New DataTable
            Dim qtdAberto As Double = 0
            Dim qtdFechado As Double = 0
            Dim NumeroCartao As String = ""
            Dim ValorTotalCartao As Double = 0

            ' The agrupado column is 1 when VerificaCartoesAgrupados returns True for the card
            ' called with an empty second argument, otherwise 0.
            dtscartao.Columns.Add("cartao", GetType(Double))
            dtscartao.Columns.Add("fechado", GetType(Integer))
            dtscartao.Columns.Add("agrupado", GetType(Integer))
            dts = RealizaConecaoMysqlDinamicaDataTable("select fechada,mesa as cartao,sum(total) as total from gw_mov_mesas where excluido=0 and idloja='" & EscapaSql(Idloja) & "' and finalizado=1 and baixa=0 group by mesa order by cartao asc", 1, 30, True)
            If dts.Rows.Count > 0 Then
                For i As Integer = 0 To dts.Rows.Count - 1 Step 1

                    If Not IsDBNull(dts.Rows(i)("total")) Then

                        If NumeroCartao = "" Then
                            NumeroCartao = dts.Rows(i)("cartao")
                        End If

                        ValorTotalCartao += dts.Rows(i)("total")

                        'verifica se cartao agrupado
                        dtscartao.Rows.Add(dts.Rows(i)("cartao"), dts.Rows(i)("fechada"), IIf(VerificaCartoesAgrupados(dts.Rows(i)("cartao"), ""), 1, 0))

                        ' Only a fechada value equal to "1" counts as closed; any other value
                        ' counts as open.
                        If dts.Rows(i)("fechada") = "1" Then
                            qtdFechado += 1
                        Else
                            qtdAberto += 1
                        End If
                    End If
                Next i
            End If

            grdControlCartao.DataSource = Nothing
            grdControlCartao.DataSource = dtscartao

            ' The Double counters are converted to text when assigned to the labels.
            lbltotalfechado.Text = qtdFechado
            lbltotalaberto.Text = qtdAberto
            lbltotalgeral.Text = qtdFechado + qtdAberto
            lblvalortotal.Text = FormataMoedaBrasil2CasasDecimais(ValorTotalCartao)

            Call CarregaProdutos(NumeroCartao)
        Catch ex As Exception
            GravaErroGeral(Err.Number.ToString, Err.Description, ex)

        End Try

    End Sub
#End Region

#Region "lytViewCartao_CustomDrawCardFieldValue"
    ''' <summary>
    ''' Paints only the cartao field of each card and returns at once for every other field. It
    ''' chooses an image by the row's fechado value, then sets the colours and the shared bold font
    ''' used for the card text.
    ''' </summary>
    Private Sub lytViewCartao_CustomDrawCardFieldValue(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs)
        Try
            If e.Column.FieldName <> "cartao" Then
                Exit Sub
            End If

            Dim view As DevExpress.XtraGrid.Views.Layout.LayoutView = TryCast(sender, DevExpress.XtraGrid.Views.Layout.LayoutView)
            Dim imagemmesa As String = ""

            imagemmesa = ""

            Dim imagemreduzida As System.Drawing.Image

            If imagemmesa <> "" Then
                imagemreduzida = System.Drawing.Image.FromFile(imagemmesa)
                Dim im As System.Drawing.Image = imagemreduzida.GetThumbnailImage(108, 60, Nothing, IntPtr.Zero)
                e.Graphics.DrawImage(im, e.Bounds.Location)
                e.Appearance.BackColor = System.Drawing.Color.FromArgb(80, 0, 0, 0)
            Else
                ' The fechado value comes from the table built in CarregaCartao; "0" selects the
                ' assistant image and any other value selects kteatime.
                If view.GetRowCellValue(e.RowHandle, "fechado").ToString = "0" Then

                    Dim childimagem As System.Drawing.Image = My.Resources.Resources.assistant
                    Dim reduzida As System.Drawing.Image = childimagem.GetThumbnailImage(108, 60, Nothing, IntPtr.Zero)
                    ' The image is drawn scaled into a 108 by 60 box at the field's top-left
                    ' corner, the same size as the view's CardMinSize, and is then disposed
                    ' together with its thumbnail.
                    e.Graphics.DrawImage(childimagem, e.Bounds.Location.X, e.Bounds.Location.Y, 108, 60)
                    reduzida.Dispose()
                    childimagem.Dispose()
                    ' An alpha of 80 out of 255 gives black at about 31 percent opacity behind the
                    ' card text.
                    e.Appearance.BackColor = System.Drawing.Color.FromArgb(80, 0, 0, 0)

                Else
                    Dim childimagem As System.Drawing.Image = My.Resources.Resources.kteatime
                    Dim reduzida As System.Drawing.Image = childimagem.GetThumbnailImage(108, 60, Nothing, IntPtr.Zero)
                    e.Graphics.DrawImage(childimagem, e.Bounds.Location.X, e.Bounds.Location.Y, 108, 60)
                    reduzida.Dispose()
                    childimagem.Dispose()
                    e.Appearance.BackColor = System.Drawing.Color.FromArgb(80, 0, 0, 0)
                End If
            End If

            ' White text stands out against the dark translucent background.
            e.Appearance.ForeColor = Color.White
            ' The bold 14-point font is created once and reused.
            If fonteCartao Is Nothing Then fonteCartao = New Font(e.Appearance.Font.Name, 14, FontStyle.Bold)
            e.Appearance.Font = fonteCartao

        Catch ex As Exception

        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Holds the bold 14-point font shared by every card draw. It is created once, inside the
    ''' custom-draw handler, from the first appearance font's name.
    ''' </summary>
    Private fonteCartao As Font

#Region "Criar coluna cartao"
    ''' <summary>
    ''' Makes each card field read-only but focusable and sortable, with no filter, and gives it a
    ''' memo editor. Each field has a minimum size of 108 by 40. The cast to LayoutViewColumn holds
    ''' because this view is a LayoutView. The view shows one column of cards with no captions,
    ''' header panel, filter panel or scrollbars.
    ''' </summary>
    Private Sub CriaColunaCartao()
        Try
            grdControlCartao.Visible = True
            For Each coluna As DevExpress.XtraGrid.Columns.GridColumn In lytViewCartao.Columns
                coluna.OptionsColumn.AllowEdit = False
                coluna.OptionsColumn.AllowFocus = True
                coluna.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                coluna.OptionsFilter.AllowFilter = False

                Dim memoedit As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
                Dim item As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
                item.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                coluna.ColumnEdit = New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit

                'altura minima do card
                Dim layoutcoluna As DevExpress.XtraGrid.Columns.LayoutViewColumn = coluna
                Dim campo As DevExpress.XtraLayout.LayoutControlItem = layoutcoluna.LayoutViewField
                campo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
                campo.MinSize = New Size(108, 40)

            Next


            Me.lytViewCartao.OptionsFilter.AllowFilterEditor = False

            lytViewCartao.OptionsView.ShowCardCaption = False ' oculta o nome da coluna
            lytViewCartao.OptionsView.ViewMode = DevExpress.XtraGrid.Views.Layout.LayoutViewMode.SingleColumn
            lytViewCartao.OptionsView.ShowHeaderPanel = False
            lytViewCartao.HideCustomizationForm()

            Me.lytViewCartao.OptionsFilter.AllowFilterEditor = False
            Me.lytViewCartao.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never

            'necessario adicionar ao evento as colunas
            Me.lytViewCartao.CardMinSize = New Size(108, 60)

            Me.lytViewCartao.Appearance.ViewBackground.BackColor = Color.Transparent
            ' With scrollbars hidden, the up and down check buttons page through the cards.
            Me.lytViewCartao.OptionsBehavior.ScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
            grdControlCartao.BackColor = Color.Transparent
            Me.lytViewCartao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Catch ex As Exception
            GravaErroGeral(Err.Number.ToString, Err.Description, ex)
        End Try


    End Sub
#End Region

#Region "botoes cima baixo"
    ''' <summary>
    ''' Paging runs on CheckedChanged, so each toggle of the button, whether on or off, moves one
    ''' page.
    ''' </summary>
    Private Sub btncimaprodutos_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles btncimaprodutos.CheckedChanged
        Try
            Me.lytViewCartao.MovePrevPage()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnbaixoprodutos_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles btnbaixoprodutos.CheckedChanged
        Me.lytViewCartao.MoveNextPage()
    End Sub
#End Region

#Region "clique grid produto"
    ''' <summary>
    ''' Reads the focused card after the click and reloads the item grid for it. The Double card
    ''' number is passed as text, so card 7 is queried as mesa='7'.
    ''' </summary>
    Private Sub grdControlCartao_Click(sender As System.Object, e As System.EventArgs) Handles grdControlCartao.Click
        Try
            If Me.lytViewCartao.RowCount > 0 Then
                Dim ObjCartao As DataRow = Me.lytViewCartao.GetFocusedDataRow()
                If Not IsNothing(ObjCartao) Then
                    CarregaProdutos(ObjCartao("cartao").ToString)
                End If
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number.ToString, Err.Description, ex)
        End Try
    End Sub
#End Region

#Region "selecionar"
    ''' <summary>
    ''' Runs the same selection as the F5 key.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Call CarregaCartaoSelecionado()
    End Sub
#End Region

End Class
