' Builds and paints the counter-sale screen's category and product card grids and handles their
' clicks. Products come from one of two sources. CarregaFavorito loads the saved favorites and
' falls back to CarregaProdutosCategoria with StrCategoriaInicial when there are none. Both
' loaders build a table of code, description and a color tag that cycles every five rows, bind it
' to grdControlProdutos, and set the up/down page buttons from the number of visible cards. The
' CustomDrawCardFieldValue handlers then paint each card with a cached JPEG thumbnail or, when
' none exists, a translucent color chosen from that tag.
#Region "Imports"
Imports System.Drawing.Drawing2D
Imports System.Data.SqlClient
Imports System.IO

Imports System.Media
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
#End Region
Partial Public Class frm_vendas_balcao
    Inherits DevExpress.XtraEditors.XtraForm


#Region "Subs da Tela de Vendas"
    ''' <summary>
    ''' Makes every card column of lytViewCartao read-only but focusable and sortable, with no
    ''' filtering and a memo editor. It then turns the view into a borderless, transparent
    ''' multi-column card list with no captions, header or filter panel.
    ''' </summary>
    Private Sub CriaColunaCartao()
        Try

            Dim cal As LayoutViewColumn
            Dim vf As LayoutViewField

            Dim btnProduto As New RepositoryItemButtonEdit

            For Each col As GridColumn In lytViewCartao.Columns
                col.OptionsColumn.AllowEdit = False
                col.OptionsColumn.AllowFocus = True
                col.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.True
                col.OptionsFilter.AllowFilter = False

                Dim memo As New RepositoryItemMemoEdit
                btnProduto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                col.ColumnEdit = New RepositoryItemMemoEdit

                ' The cast expects the view's columns to be LayoutViewColumn; any other column
                ' type raises here, and the whole setup stops in the Catch.
                cal = CType(col, LayoutViewColumn)

                vf = cal.LayoutViewField

                ' Custom constraints make the field use the MinSize set below (108x40) instead of
                ' the layout's automatic sizing.
                vf.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
                vf.MinSize = New System.Drawing.Size(108, 40)
            Next

            lytViewCartao.OptionsFilter.AllowFilterEditor = False
            lytViewCartao.OptionsView.ShowCardCaption = False
            lytViewCartao.OptionsView.ViewMode = DevExpress.XtraGrid.Views.Layout.LayoutViewMode.MultiColumn
            lytViewCartao.OptionsView.ShowHeaderPanel = False
            lytViewCartao.HideCustomizationForm()
            lytViewCartao.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
            lytViewCartao.CardMinSize = New System.Drawing.Size(108, 30)
            lytViewCartao.Appearance.ViewBackground.BackColor = Color.Transparent
            lytViewCartao.OptionsBehavior.ScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Auto
            grdControlCartao.BackColor = Color.Transparent
            lytViewCartao.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Catch ex As Exception
            ' Errors are logged through GravaErroGeral and not rethrown, so the form keeps running
            ' with whatever settings were already applied.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the table/card identification dialog modally only if no frm_cartaomesa is already
    ''' open, so a second call cannot stack another copy.
    ''' </summary>
    Private Sub AbreIdentificacaoMesaCartao()
        Try
            If Not Application.OpenForms().OfType(Of frm_cartaomesa).Any Then frm_cartaomesa.ShowDialog()
            ' Sold products are loaded only when MesaCartaoInformadoTeclado is numeric after the
            ' dialog closes; an empty or non-numeric value skips the load.
            If IsNumeric(MesaCartaoInformadoTeclado) Then CarregaProdutosVendidos()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the pizza ribbon group when the store has no non-deleted product flagged pizza=1. The
    ''' query stops at the first match (limit 0,1), and this method only ever hides the group, never
    ''' shows it again.
    ''' </summary>
    Private Sub VerificaOpcaoPizza()
        Try
            Dim dttabela As New DataTable
            dttabela = RealizaConecaoMysqlDinamicaDataTable("select pizza from gw_produto where excluido=0 and idloja='" & EscapaTextoSql(Idloja) & "' and pizza=1 limit 0,1", 1, 30, True)
            If Not dttabela.Rows.Count > 0 Then RibbonPageGroup25.Visible = False
            dttabela = Nothing

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the product grid from the favorites table, assigning colors with the same five-row
    ''' cycle as CarregaProdutosCategoria.
    ''' </summary>
    Private Sub CarregaFavorito()
        Try
            Dim dttabela As New DataTable
            Dim dtpositivotabela As New DataTable
            Dim Controlepaineis As New Panel

            ' The Split on a comma takes the integer part only when the current culture writes
            ' decimals with a comma: 1000/60-1 = 15.666… becomes "15,666…", giving 15, and 100/108
            ' gives 0.
            Dim TotalAlturaPanelBotao As Double = (1000 / 60) - 1
            Dim separarAltura() As String
            separarAltura = Split(TotalAlturaPanelBotao, ",")
            Dim AlturaTotalPanel As Integer = separarAltura(0)


            Dim TotalLarguraPanelBotao As Double = (100 / 108)

            Dim separarLargura() As String
            separarLargura = Split(TotalLarguraPanelBotao, ",")
            Dim LarguraTotalPanel As Integer = separarLargura(0)

            Dim AlturaCategoria As Double = 1
            Dim contadorCol As Integer = 0
            Dim contadorLin As Integer = 0


            ValorBarraProduto = 260
            Dim SeparadorCodigoProduto As String = ""
            Dim contadorProdutoInt As Long = 0
            Dim ContadorProduto As Long = 1

            Dim dtProduto2 As New DataTable
            Dim contadorImagem As Integer = 1
            dtProduto2.Columns.Add("Código", GetType(Double))
            dtProduto2.Columns.Add("Descrição", GetType(String))
            dtProduto2.Columns.Add("corproduto", GetType(String))

            grdControlProdutos.DataSource = Nothing

            ' First looks for favorites tied to this store, the LOCAL option and this register
            ' number, in their saved sequence.
            dttabela = RealizaConecaoMysqlDinamicaDataTable("select * from gw_venda_favorito where excluido=0 and idloja='" & EscapaTextoSql(Idloja) & "' and opcao='LOCAL' and numero_caixa='" & EscapaTextoSql(NumeroCaixa) & "' order by sequencia asc", 1, 30, True)

            ' If there are none for this register, falls back to every favorite of the store
            ' regardless of option or register.
            If dttabela.Rows.Count <= 0 Then
                dttabela = RealizaConecaoMysqlDinamicaDataTable("select * from gw_venda_favorito where excluido=0 and idloja='" & EscapaTextoSql(Idloja) & "' order by sequencia asc", 1, 30, True)
            End If

            If dttabela.Rows.Count > 0 Then
                For Contar2 = 0 To dttabela.Rows.Count - 1
                    dtpositivotabela = Nothing
                    ' Runs one query per favorite. Deleted or hidden (nao_visualizar) products
                    ' return no row and so add no card, and the grid keeps the favorites' sequence
                    ' order.
                    dtpositivotabela = RealizaConecaoMysqlDinamicaDataTable("select codigo,descricao from gw_produto where excluido=0 and codigo='" & EscapaTextoSql(dttabela.Rows(Contar2).Item("codigo_produto")) & "' and idloja='" & EscapaTextoSql(Idloja) & "' and nao_visualizar=0 order by descricao asc", 1, 30, True)
                    If dtpositivotabela.Rows.Count > 0 Then


                        For Contar3 = 0 To dtpositivotabela.Rows.Count - 1

                            ' contadorImagem runs across all favorites, 1 to 20: rows 1–5 laranja,
                            ' 6–10 marron, 11–15 azul, 16–20 laranjaescuro. When the counter
                            ' reaches 21 it resets to 1, so the 12th card is azul and the 21st is
                            ' laranja again.
                            If contadorImagem >= 21 Then
                                contadorImagem = 1
                            End If
                            If contadorImagem >= 1 And contadorImagem <= 5 Then

                                dtProduto2.Rows.Add(dtpositivotabela.Rows(Contar3).Item("codigo"), dtpositivotabela.Rows(Contar3).Item("descricao"), "laranja")

                            ElseIf contadorImagem >= 6 And contadorImagem <= 10 Then

                                dtProduto2.Rows.Add(dtpositivotabela.Rows(Contar3).Item("codigo"), dtpositivotabela.Rows(Contar3).Item("descricao"), "marron")
                            ElseIf contadorImagem >= 11 And contadorImagem <= 15 Then

                                dtProduto2.Rows.Add(dtpositivotabela.Rows(Contar3).Item("codigo"), dtpositivotabela.Rows(Contar3).Item("descricao"), "azul")

                            ElseIf contadorImagem >= 16 And contadorImagem <= 20 Then
                                dtProduto2.Rows.Add(dtpositivotabela.Rows(Contar3).Item("codigo"), dtpositivotabela.Rows(Contar3).Item("descricao"), "laranjaescuro")

                            End If
                            contadorImagem += 1

                        Next
                    End If
                Next

                grdControlProdutos.DataSource = dtProduto2
                ' Counts the cards the layout actually shows after binding; TryCast yields Nothing
                ' for a non-layout view, and that failure is logged by the Catch.
                totalPorPaginaProdutos = TryCast(layViewProdutos.GetViewInfo, DevExpress.XtraGrid.Views.Layout.ViewInfo.LayoutViewInfo).VisibleCards.Count

                Dim viewTotalLinha As Integer = dtProduto2.Rows.Count
                ' If every row fits on the visible page, both page buttons are disabled. Otherwise
                ' only "down" is enabled, because a freshly bound view starts at its first card.
                If totalPorPaginaProdutos = viewTotalLinha Then
                    btnbaixoprodutos.Enabled = False
                    btncimaprodutos.Enabled = False
                Else
                    btnbaixoprodutos.Enabled = True
                    btncimaprodutos.Enabled = False
                End If
                layViewProdutos.HideCustomizationForm()

            Else
                ' With no favorites at all, the grid shows the store's initial category instead.
                CarregaProdutosCategoria(StrCategoriaInicial)

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
#End Region
#Region "Eventos da Categoria"
    ''' <summary>
    ''' Paints only the SubGrupo field of a category card. The image path is StartupPath\TempImg\
    ''' followed by Idloja, the SubGrupo value and ".jpg" with no separator; for example, store "3"
    ''' and subgroup "10" give TempImg\310.jpg.
    ''' </summary>
    Private Sub layViewCategoria_CustomDrawCardFieldValue(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs)
        Try
            Dim _View As LayoutView = TryCast(sender, LayoutView)
            If Not e.Column.FieldName = "SubGrupo" Then Exit Sub

            Dim localimagem As String = ""
            If File.Exists(Application.StartupPath & "\TempImg\" & Idloja & "" & _View.GetRowCellValue(e.RowHandle, "SubGrupo").ToString & ".jpg") Then
                localimagem = Application.StartupPath & "\TempImg\" & Idloja & "" & _View.GetRowCellValue(e.RowHandle, "SubGrupo").ToString & ".jpg"
            End If
            If Not localimagem = "" Then
                ' The file is opened, shrunk to a 108x60 thumbnail, drawn at the card's top-left
                ' corner and disposed on every repaint, so nothing keeps the file locked between
                ' paints.
                Dim img As System.Drawing.Image = System.Drawing.Image.FromFile(localimagem)
                Dim myThumbnail As System.Drawing.Image = img.GetThumbnailImage(108, 60, Nothing, System.IntPtr.Zero)
                e.Graphics.DrawImage(myThumbnail, e.Bounds.Location)
                myThumbnail.Dispose()
                img.Dispose()

                ' When an image exists, a dark back color with alpha 80 of 255 replaces the tag
                ' color.
                e.Appearance.BackColor = Color.FromArgb(80, 0, 0, 0)

            Else
                ' Category colors come from the "cor" column at alpha 200. Any value other than
                ' laranja, azul or marron, including laranjaescuro, gets the last color.
                If _View.GetRowCellValue(e.RowHandle, "cor").ToString = "laranja" Then
                    e.Appearance.BackColor = Color.FromArgb(200, 255, 102, 0)
                ElseIf _View.GetRowCellValue(e.RowHandle, "cor").ToString = "azul" Then
                    e.Appearance.BackColor = Color.FromArgb(200, 0, 51, 153)
                ElseIf _View.GetRowCellValue(e.RowHandle, "cor").ToString = "marron" Then
                    e.Appearance.BackColor = Color.FromArgb(200, 153, 102, 0)
                Else
                    e.Appearance.BackColor = Color.FromArgb(200, 204, 51, 0)
                End If

            End If



            ' White bold text is applied whether or not an image was found.
            e.Appearance.ForeColor = Color.White
            e.Appearance.FontStyleDelta = FontStyle.Bold



        Catch ex As Exception
        End Try
    End Sub
#End Region
#Region "Eventos de Produto"
    ''' <summary>
    ''' Same painting as the category cards, but only on the Descrição field, with the image keyed
    ''' by Código. Because Código is a Double, code 123 in store "5" looks for TempImg\5123.jpg.
    ''' </summary>
    Private Sub layViewProdutos_CustomDrawCardFieldValue(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowCellCustomDrawEventArgs)
        Try
            If Not e.Column.FieldName = "Descrição" Then Exit Sub
            Dim _View As LayoutView = TryCast(sender, LayoutView)
            Dim localimagem As String = ""
            If File.Exists(Application.StartupPath & "\TempImg\" & Idloja & "" & _View.GetRowCellValue(e.RowHandle, "Código").ToString & ".jpg") Then
                localimagem = Application.StartupPath & "\TempImg\" & Idloja & "" & _View.GetRowCellValue(e.RowHandle, "Código").ToString & ".jpg"
            End If

            If Not localimagem = "" Then
                Dim img As System.Drawing.Image = System.Drawing.Image.FromFile(localimagem)
                Dim myThumbnail As System.Drawing.Image = img.GetThumbnailImage(108, 60, Nothing, System.IntPtr.Zero)
                e.Graphics.DrawImage(myThumbnail, e.Bounds.Location)
                myThumbnail.Dispose()
                img.Dispose()

                e.Appearance.BackColor = Color.FromArgb(80, 0, 0, 0)

            Else
                ' The tag comes from the corproduto column that CarregaFavorito and
                ' CarregaProdutosCategoria fill with the five-row cycle.
                If _View.GetRowCellValue(e.RowHandle, "corproduto").ToString = "laranja" Then
                    e.Appearance.BackColor = Color.FromArgb(200, 255, 102, 0)
                ElseIf _View.GetRowCellValue(e.RowHandle, "corproduto").ToString = "azul" Then
                    e.Appearance.BackColor = Color.FromArgb(200, 0, 51, 153)
                ElseIf _View.GetRowCellValue(e.RowHandle, "corproduto").ToString = "marron" Then
                    e.Appearance.BackColor = Color.FromArgb(200, 153, 102, 0)
                Else
                    e.Appearance.BackColor = Color.FromArgb(200, 204, 51, 0)

                End If

            End If
            e.Appearance.ForeColor = Color.White
            e.Appearance.FontStyleDelta = FontStyle.Bold
        Catch ex As Exception
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Deletes this register's pending counter-sale rows for the store: those not deleted, not
    ''' settled (baixa=0) and not on hold (espera=0). Held sales survive. The ECF release call
    ''' follows only after the delete query.
    ''' </summary>
    Private Sub LimpaVendaBalcaoPendente()
        Try

            RealizaConecaoMysqlDinamicaDataTable("delete from gw_balcao_temp where excluido=0 and numero_caixa='" & EscapaTextoSql(NumeroCaixa) & "' and baixa=0 and idloja='" & EscapaTextoSql(Idloja) & "' and espera=0", 1, 30, True)
            EcfLiberacao(True)
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the product grid with every visible, non-deleted product of the given subgroup,
    ''' sorted by description.
    ''' </summary>
    Private Sub CarregaProdutosCategoria(ByVal CategoriaSelecao As String)
        Try
            Dim Controlepaineis As New Panel
            Dim dtProduto As DataTable

            Dim rolagemproduto As New DevExpress.XtraEditors.VScrollBar
            rolagemproduto.Dock = DockStyle.Right
            rolagemproduto.MinimumSize = New Size(50, 10)

            Dim TotalAlturaPanelBotao As Double = (100 / 60) - 1
            Dim separarAltura() As String
            separarAltura = Split(TotalAlturaPanelBotao, ",")
            Dim AlturaTotalPanel As Integer = separarAltura(0)


            Dim TotalLarguraPanelBotao As Double = (1000 / 108)

            Dim separarLargura() As String
            separarLargura = Split(TotalLarguraPanelBotao, ",")
            Dim LarguraTotalPanel As Integer = separarLargura(0)

            Dim AlturaCategoria As Double = 1
            Dim contadorCol As Integer = 0
            Dim contadorLin As Integer = 0
            Controlepaineis.Width = 100
            Controlepaineis.Height = 100
            ValorBarraProduto = 260
            Dim SeparadorCodigoProduto As String = ""
            Dim contadorProdutoInt As Long = 0
            Dim ContadorProduto As Long = 1
            Dim valorSorteado As Integer = GeraNumeroRandow()

            dtProduto = New DataTable
            Dim dtProduto2 As New DataTable
            Dim contadorImagem As Integer = 1
            dtProduto2.Columns.Add("Código", GetType(Double))
            dtProduto2.Columns.Add("Descrição", GetType(String))
            dtProduto2.Columns.Add("corproduto", GetType(String))

            ' Unbinding first empties the grid while the new table is built.
            grdControlProdutos.DataSource = Nothing
            dtProduto = RealizaConecaoMysqlDinamicaDataTable("select codigo,descricao from gw_produto where excluido=0 and subgrupo='" & EscapaTextoSql(CategoriaSelecao) & "' and idloja='" & EscapaTextoSql(Idloja) & "' and nao_visualizar=0 order by descricao asc", 1, 30, True)
            ' An empty category still binds the zero-row table below, which clears the grid rather
            ' than leaving the previous products.
            If dtProduto.Rows.Count > 0 Then
                For Contar3 = 0 To dtProduto.Rows.Count - 1

                    ' The color cycle restarts at 1 on every call, so the first five products of
                    ' any category are always laranja.
                    If contadorImagem >= 21 Then
                        contadorImagem = 1
                    End If
                    If contadorImagem >= 1 And contadorImagem <= 5 Then
                        dtProduto2.Rows.Add(dtProduto.Rows(Contar3).Item("codigo"), dtProduto.Rows(Contar3).Item("descricao"), "laranja")
                    ElseIf contadorImagem >= 6 And contadorImagem <= 10 Then
                        dtProduto2.Rows.Add(dtProduto.Rows(Contar3).Item("codigo"), dtProduto.Rows(Contar3).Item("descricao"), "marron")
                    ElseIf contadorImagem >= 11 And contadorImagem <= 15 Then
                        dtProduto2.Rows.Add(dtProduto.Rows(Contar3).Item("codigo"), dtProduto.Rows(Contar3).Item("descricao"), "azul")
                    ElseIf contadorImagem >= 16 And contadorImagem <= 20 Then
                        dtProduto2.Rows.Add(dtProduto.Rows(Contar3).Item("codigo"), dtProduto.Rows(Contar3).Item("descricao"), "laranjaescuro")
                    End If
                    contadorImagem += 1
                Next
            End If


            ' The page-button logic below matches CarregaFavorito, so both sources leave the
            ' buttons in the same state.
            grdControlProdutos.DataSource = dtProduto2
            totalPorPaginaProdutos = TryCast(layViewProdutos.GetViewInfo, DevExpress.XtraGrid.Views.Layout.ViewInfo.LayoutViewInfo).VisibleCards.Count

            Dim viewTotalLinha As Integer = dtProduto2.Rows.Count
            If totalPorPaginaProdutos = viewTotalLinha Then
                btnbaixoprodutos.Enabled = False
                btncimaprodutos.Enabled = False
            Else
                btnbaixoprodutos.Enabled = True
                btncimaprodutos.Enabled = False
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the clicked label's Name both as a category key and as a product code. It loads that
    ''' category, puts the name in txtcodigo, then calculates quantity and records the item; the
    ''' code must be in txtcodigo before those two calls.
    ''' </summary>
    Private Sub UserButtonHandlerProdutoLabel(ByVal sender As LabelControl, ByVal e As EventArgs)
        CarregaProdutosCategoria(sender.Name)
        txtcodigo.Text = sender.Name
        CalculaProdutoQtd()
        GravaProdutoVenda()

    End Sub
    ''' <summary>
    ''' Button version of the same flow: category load, code entry, quantity calculation, then
    ''' recording the sale.
    ''' </summary>
    Private Sub UserButtonHandlerProduto(ByVal sender As SimpleButton, ByVal e As EventArgs)
        CarregaProdutosCategoria(sender.Name)
        txtcodigo.Text = sender.Name
        CalculaProdutoQtd()
        GravaProdutoVenda()

    End Sub
    ''' <summary>
    ''' Loads the category whose key is the clicked label's Name.
    ''' </summary>
    Private Sub UserButtonHandlerLabelCategoria(ByVal sender As LabelControl, ByVal e As EventArgs)
        CarregaProdutosCategoria(sender.Name)


    End Sub
    ''' <summary>
    ''' Loads the category whose key is the clicked button's Name.
    ''' </summary>
    Private Sub UserButtonHandler(ByVal sender As SimpleButton, ByVal e As EventArgs)
        CarregaProdutosCategoria(sender.Name)

    End Sub
    ''' <summary>
    ''' Shows the new scroll position in a message box.
    ''' </summary>
    Private Sub pancategorias_Scroll(sender As Object, e As System.Windows.Forms.ScrollEventArgs)
        MsgBox(e.NewValue)
    End Sub
    Private Sub CheckButton16_Click(sender As System.Object, e As System.EventArgs) Handles CheckButton16.Click
        ' Resets ContadorCategoria to 1, moves the category view back one page, and unchecks the
        ' button so it behaves like a plain push button.
        ContadorCategoria = 1
        layViewCategoria.MovePrevPage()
        CheckButton16.Checked = False
    End Sub

    ''' <summary>
    ''' Turns Nothing or DBNull into an empty string and otherwise escapes the value's text with
    ''' MySqlHelper. Every query in this form uses it for the values it places inside single-quoted
    ''' SQL literals.
    ''' </summary>
    Private Function EscapaTextoSql(ByVal valor As Object) As String
        If valor Is Nothing OrElse IsDBNull(valor) Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(valor.ToString)
    End Function


End Class
