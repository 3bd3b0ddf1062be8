' Configures the counter-sales form's category and product card views and runs the form's load
' sequence. The two setup routines make each card field display-only, with a multi-line editor and
' a minimum size, and turn the views into borderless or 3D tile panels with no filters, headers,
' scroll bars or customization UI. On load, the form resets its per-sale state, runs both setup
' routines, attaches custom-draw handlers, and then shows or hides inputs, layout items and ribbon
' groups according to module, licence and configuration flags. After that it loads categories, the
' sales list, sold products and favourites, starts a new sale, and, when a card or table module is
' active, chooses the overall sales mode. An exception in any of these methods is passed to
' GravaErroGeral, and the rest of that method is skipped.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports DevExpress
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Customization
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.Layout

Partial Public Class frm_vendas_balcao
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Sets up every category column with a 108x40 field minimum, then makes the view a
    ''' transparent, borderless multi-column strip of cards at least 108x60, with every
    ''' customization group switched off.
    ''' </summary>
    Private Sub CriaColunasCategoria()
        Try
            Dim col As GridColumn
            For Each col In layViewCategoria.Columns
                col.OptionsColumn.AllowEdit = False
                ' Editing is off but focus stays on, so a card can still be selected while its
                ' value stays read-only.
                col.OptionsColumn.AllowFocus = True
                col.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
                col.OptionsFilter.AllowFilter = False
                Dim editorTextoProdutos As New RepositoryItemMemoEdit
                Dim editorTextoCategoria As New RepositoryItemButtonEdit
                editorTextoCategoria.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
                ' Each column gets its own memo editor, so long category text wraps inside the
                ' field instead of being cut to one line.
                col.ColumnEdit = New RepositoryItemMemoEdit
                ' This cast assumes every column of this view is a LayoutViewColumn. Any other
                ' column type throws here, and the catch logs it, leaving the remaining columns
                ' and all view options below unset.
                Dim layoutFieldCategoria As LayoutViewField = CType(col, LayoutViewColumn).LayoutViewField
                ' MinSize is only enforced when the constraints type is Custom, so this line must
                ' come before the size is set.
                layoutFieldCategoria.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
                layoutFieldCategoria.MinSize = New Size(108, 40)

            Next

            layViewCategoria.OptionsFilter.AllowFilterEditor = False
            layViewCategoria.OptionsView.ShowCardCaption = False
            ' Categories use MultiColumn mode, while products use MultiRow, so the two panels fill
            ' their space in different directions.
            layViewCategoria.OptionsView.ViewMode = DevExpress.XtraGrid.Views.Layout.LayoutViewMode.MultiColumn
            layViewCategoria.OptionsView.ShowHeaderPanel = False
            layViewCategoria.HideCustomizationForm()
            layViewCategoria.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
            layViewCategoria.CardMinSize = New Size(108, 60)
            layViewCategoria.Appearance.ViewBackground.BackColor = Color.Transparent

            'midia controle
            layViewCategoria.OptionsBehavior.ScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never


            ' With all of these groups hidden, the runtime customization form offers nothing that
            ' could reshape the category cards.
            layViewCategoria.OptionsCustomization.ShowGroupLayout = False
            layViewCategoria.OptionsCustomization.ShowGroupView = False
            layViewCategoria.OptionsView.ShowHeaderPanel = False

            ' The grid control and the view background are both transparent, so the parent
            ' container shows through around the tiles.
            grdControlCategoria.BackColor = Color.Transparent
            layViewCategoria.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
            layViewCategoria.OptionsCustomization.ShowGroupCardCaptions = False
            layViewCategoria.OptionsCustomization.ShowGroupCardIndents = False
            layViewCategoria.OptionsCustomization.ShowGroupCards = False
            layViewCategoria.OptionsCustomization.ShowGroupFields = False
            layViewCategoria.OptionsCustomization.ShowGroupHiddenItems = False
            layViewCategoria.OptionsCustomization.ShowGroupLayout = False
            layViewCategoria.OptionsCustomization.ShowGroupLayoutTreeView = False
            layViewCategoria.OptionsCustomization.ShowGroupView = False
            layViewCategoria.OptionsCustomization.ShowResetShrinkButtons = False
            layViewCategoria.OptionsCustomization.ShowSaveLoadLayoutButtons = False
            layViewCategoria.HideCustomizationForm()
        Catch ex As Exception

            Call GravaErroGeral(Err().Number, Err.Description, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Uses the same per-column setup as categories, but with a 108x60 field minimum, a hidden
    ''' "Código" column, MultiRow mode and a 3D border. The customization groups are left as they
    ''' are.
    ''' </summary>
    Private Sub CriaColunasProdutos()
        Try
            Dim col As GridColumn
            For Each col In layViewProdutos.Columns
                col.OptionsColumn.AllowEdit = False
                col.OptionsColumn.AllowFocus = True
                col.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False
                col.OptionsFilter.AllowFilter = False
                Dim editorTextoProdutos As New RepositoryItemMemoEdit
                col.ColumnEdit = New RepositoryItemMemoEdit
                Dim layoutFieldCategoria As LayoutViewField = CType(col, LayoutViewColumn).LayoutViewField
                layoutFieldCategoria.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
                layoutFieldCategoria.MinSize = New Size(108, 60)
                ' The code field stays in the bound data, so row code can still read it, but it is
                ' not drawn on the card.
                If col.FieldName = "Código" Then
                    col.Visible = False
                End If
            Next

            layViewProdutos.OptionsFilter.AllowFilterEditor = False
            layViewProdutos.OptionsView.ShowCardCaption = False
            layViewProdutos.OptionsView.ViewMode = DevExpress.XtraGrid.Views.Layout.LayoutViewMode.MultiRow
            layViewProdutos.OptionsView.ShowHeaderPanel = False
            layViewProdutos.HideCustomizationForm()
            layViewProdutos.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
            layViewProdutos.CardMinSize = New Size(108, 60)
            layViewProdutos.Appearance.ViewBackground.BackColor = Color.Transparent

            'midia controle
            layViewProdutos.OptionsBehavior.ScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Never
            grdControlProdutos.BackColor = Color.Transparent
            layViewProdutos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.Style3D

        Catch ex As Exception

            Call GravaErroGeral(Err().Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs in a set order: the views are configured before their draw handlers are attached, and
    ''' layout changes happen before data is loaded. Ribbon visibility is settled before the card or
    ''' table mode is chosen, and the management-mode overrides come last.
    ''' </summary>
    Private Sub frm_vendas_mesa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' This caption is set outside the Try, so an exception here is not logged by
        ' GravaErroGeral and escapes the Load handler.
        lblgw.Caption = NomeVersaoGw
        Try
            Me.Enabled = True
            lblEmpresa.Caption = MdlLicenca.NomeFantasia
            lblNumeroCaixa.Caption = "Caixa: " & MdlLicenca.NumeroCaixa
            ' Clears the starting category and the barcode buffer and puts the counters back to 1
            ' and the bar values to 0, so the form starts each load from a known state.
            StrCategoriaInicial = ""

            StrCodigoBarras = ""
            ContadorCategoria = 1
            ContadorGeralCategoria = 1
            MudancaModulo = False
            ValorBarraCategorias = 0
            ValorBarraProduto = 0
            totalPorPaginaProdutos = 0 'Reinicia a quantidade por página

            ' The flag is compared as text. Only "0" hides the page; any other value, including an
            ' empty string, leaves it visible.
            If TefHabilitado = "0" Then
                RibbonPage5.Visible = False
            End If
            If TefHabilitaAvulso = False Then
                RibbonPageGroup43.Visible = False
            End If
            'Preenche a GRID DE PRODUTOS

            CriaColunasProdutos()
            'Preenche a GRID DE CATEGORIAS
            CriaColunasCategoria()

            'Event das GRIDS de produtos e categorias

            AddHandler layViewProdutos.CustomDrawCardFieldValue, AddressOf layViewProdutos_CustomDrawCardFieldValue
            ' The handlers are attached after CriaColunasProdutos and CriaColunasCategoria have
            ' finished reconfiguring the columns and fields.
            AddHandler layViewCategoria.CustomDrawCardFieldValue, AddressOf layViewCategoria_CustomDrawCardFieldValue
            AddHandler lytViewCartao.CustomDrawCardFieldValue, AddressOf lytViewCartao_CustomDrawCardFieldValue


            Text = "Sistema Garçom Web versão: " & NomeVersaoGw

            ' In this mode the attendant and card inputs disappear, and the code box takes their
            ' place: 242 wide at (7,25), with its label above it at (7,3).
            If mdlfuncoesgerais.TelasDesabilitarCodigo = "1" Then
                lblatendente.Visible = False
                txtatendente.Visible = False
                lblcartao.Visible = False
                txtcartao.Visible = False
                txtcodigo.Width = 242
                txtcodigo.Location = New System.Drawing.Point(7, 25)
                lblcodigo.Location = New System.Drawing.Point(7, 3)
            Else

            End If

            lblservico.Visible = False
            LimpaVendaBalcaoPendente()
            If ModuloCartao = "1" Or ModuloCartao = "SIM" Then

                If ModuloBalcaoLicenca = "0" Then


                End If
            End If


            ' The same flag is checked again for the layout items. When it is "1", items 8 to 14
            ' are hidden outright and none of the rearranging below happens.
            If mdlfuncoesgerais.TelasDesabilitarCodigo = "1" Then
                LayoutControlItem8.Visibility = LayoutVisibility.Never
                LayoutControlItem9.Visibility = LayoutVisibility.Never
                LayoutControlItem10.Visibility = LayoutVisibility.Never
                LayoutControlItem11.Visibility = LayoutVisibility.Never
                LayoutControlItem12.Visibility = LayoutVisibility.Never
                LayoutControlItem13.Visibility = LayoutVisibility.Never
                LayoutControlItem14.Visibility = LayoutVisibility.Never
            Else
                ' Example: ModuloCartao "0", ModuloMesaLicencao "NÃO" and ModuloBalcaoLicenca
                ' "SIM" hide items 8 and 9. ModuloCartao is matched only against "0", so a value
                ' of "NÃO" there keeps both items.
                If ModuloCartao = "0" And (ModuloMesaLicencao = "0" Or ModuloMesaLicencao = "NÃO") And (ModuloBalcaoLicenca = "1" Or ModuloBalcaoLicenca = "SIM") Then
                    LayoutControlItem8.Visibility = LayoutVisibility.Never
                    LayoutControlItem9.Visibility = LayoutVisibility.Never
                End If


                ' Item 9 is checked separately, so it is hidden if either this flag or the
                ' counter-only licence combination above says so.
                If mdlfuncoesgerais.PedirAtendenteCartao = "0" Then
                    LayoutControlItem9.Visibility = LayoutVisibility.Never
                End If

                Label1.Visible = False
                Label2.Visible = False
                lblqtdpadrao.Visible = False
                lblitens.Visible = False
                btnmais.Visible = False
                btnmenos.Visible = False
                SimpleButton1.Visible = False
                SimpleButton2.Visible = False
                SimpleButton3.Visible = False
                SimpleButton4.Visible = False
                SimpleButton5.Visible = False
                SimpleButton6.Visible = False
                SimpleButton7.Visible = False
                SimpleButton8.Visible = False
                SimpleButton9.Visible = False
                SimpleButton10.Visible = False
                SimpleButton11.Visible = False
                SimpleButton12.Visible = False

                LayoutControlItem4.Visibility = LayoutVisibility.Never
                LayoutControlItem7.Visibility = LayoutVisibility.Never
                LayoutControlItem5.Visibility = LayoutVisibility.Never
                LayoutControlItem6.Visibility = LayoutVisibility.Never
                LayoutControlGroup2.HideToCustomization()
                ' The minimum size is based on the form size when the form loads. Example: a
                ' 1366x768 form with Panel6 100, status bar 30 and ribbon 140 gives 1024 by
                ' 768-(100+30+140+30) = 468.
                Panel8.MinimumSize = New System.Drawing.Size(Me.Width - 342, Me.Height - (Panel6.Height + RibbonStatusBar1.Height + RibbonControl1.Height + 30))

                ' Only X changes. Every total label moves to the left edge at 10 and keeps its
                ' current Y.
                lblsubtotal.Location = New System.Drawing.Point(10, lblsubtotal.Location.Y)
                lbltotalprodutos.Location = New System.Drawing.Point(10, lbltotalprodutos.Location.Y)
                lbldesconto.Location = New System.Drawing.Point(10, lbldesconto.Location.Y)
                lblacrescimo.Location = New System.Drawing.Point(10, lblacrescimo.Location.Y)
                lblservico.Location = New System.Drawing.Point(10, lblservico.Location.Y)
                lbltotal.Location = New System.Drawing.Point(10, lbltotal.Location.Y)

                ' Places item 2 to the right of item 1. Item 2 must move first, because the width
                ' of item 3 below is read from item 2 after the move.
                Dim layoutDragController As New LayoutItemDragController(LayoutControlItem2, LayoutControlItem1, DevExpress.XtraLayout.Utils.MoveType.Outside, DevExpress.XtraLayout.Utils.InsertLocation.After, DevExpress.XtraLayout.Utils.LayoutType.Horizontal)
                LayoutControlItem2.Move(layoutDragController)

                ' Item 3 is sized to fit beside the total label. Example: item 2 is 400 wide and
                ' lbltotal is 150, so 400-(10+150) = 240 wide and 50 high. It is then docked under
                ' item 2.
                LayoutControlItem3.MaxSize = New Size(LayoutControlItem2.Width - (10 + lbltotal.Width), 50)
                LayoutControlItem3.Size = New Size(LayoutControlItem2.Width - (10 + lbltotal.Width), 50)
                Dim layoutDragController1 As New LayoutItemDragController(LayoutControlItem3, LayoutControlItem2, DevExpress.XtraLayout.Utils.MoveType.Outside, DevExpress.XtraLayout.Utils.InsertLocation.After, DevExpress.XtraLayout.Utils.LayoutType.Vertical)
                LayoutControlItem3.Move(layoutDragController1)

            End If


            ' With auto width off, each column keeps its own width, and the always-visible
            ' horizontal scroll bar reaches the columns that don't fit.
            GridView1.OptionsView.ShowGroupPanel = False
            GridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
            GridView1.OptionsView.ColumnAutoWidth = False
            ' The data loads only after every view and layout change above, and NovaVenda runs
            ' after the lists it uses are filled.
            CarregaCategorias()
            CarregaColunasListaVendas()
            CarregaProdutosVendidos()
            CarregaFavorito()
            NovaVenda(False, False)
            VerificaOpcaoPizza()

            ' Either launch flag hides most ribbon groups and forces ModuloCartao to "0", which
            ' changes the checks that follow. Example: ModuloCartao "1" with
            ' ModuloCartaoLancamento "1" now fails the next check, but still reaches CARTAO mode
            ' further down through the launch flag.
            If ModuloCartaoLancamento = "1" Or ModuloMesaLancamento = "1" Then
                RibbonPageGroup1.Visible = False 'Financeiro
                RibbonPageGroup9.Visible = False 'Pdv
                RibbonPageGroup4.Visible = False 'Sessões
                RibbonPageGroup5.Visible = False 'Mesas
                RibbonPageGroup16.Visible = False 'Acordo de mesas no delivery
                RibbonPageGroup19.Visible = False 'Balcão
                RibbonPageGroup10.Visible = False
                RibbonPageGroup11.Visible = False
                RibbonPageGroup12.Visible = False
                RibbonPageGroup13.Visible = False
                RibbonPageGroup14.Visible = False
                RibbonPageGroup15.Visible = False
                RibbonPageGroup17.Visible = False
                RibbonPageGroup18.Visible = False
                RibbonPageGroup20.Visible = False 'Balcão MENU PRINCIPAL
                RibbonPageGroup26.Visible = True
                RibbonPage3.Visible = True
                ModuloCartao = "0"
                RibbonPageGroup28.Visible = False
                RibbonPageGroup34.Visible = False
                RibbonPageGroup35.Visible = False
                RibbonPageGroup33.Visible = False
                RibbonPageGroup39.Visible = False 'Enviar para comanda eletronica
            End If
            ' Group 40 can be hidden here and again by the GWFAST tablet licence check. Either one
            ' is enough.
            If ModuloCartao = "1" Or ModuloMesaLicencao = "1" Then
                RibbonPage3.Visible = True
            Else
                RibbonPageGroup40.Visible = False
            End If
            If VendasVerificaLicencaTablet("COMANDA") = False Then
                RibbonPageGroup38.Visible = False
            End If
            If VendasVerificaLicencaTablet("GWFAST") = False Then
                RibbonPageGroup40.Visible = False
            End If
            ' Page 4 is hidden only when both of its groups ended up hidden, so this must come
            ' after both licence checks.
            If RibbonPageGroup40.Visible = False And RibbonPageGroup38.Visible = False Then
                RibbonPage4.Visible = False
            End If
            ' ModuloVendaGeral is read here before this method reassigns it further down, so this
            ' uses the value it held when the form loaded.
            If ModuloVendaGeral = "MESA" Then
                RibbonPageGroup34.Visible = False
            End If
            If TelaMesaCartaoTeclado = True Then

            End If
            ' When page 3 was hidden, its groups 27 to 37 are hidden and the page itself is shown,
            ' so page 3 is visible after this block in every case.
            If RibbonPage3.Visible = False Then
                RibbonPageGroup27.Visible = False
                RibbonPageGroup28.Visible = False
                RibbonPageGroup29.Visible = False
                RibbonPageGroup30.Visible = False
                RibbonPageGroup31.Visible = False
                RibbonPageGroup32.Visible = False
                RibbonPageGroup33.Visible = False
                RibbonPageGroup34.Visible = False
                RibbonPageGroup35.Visible = False
                RibbonPageGroup36.Visible = False
                RibbonPageGroup37.Visible = False
                RibbonPage3.Visible = True
            End If

            ' Any of the four card or table flags turns on the sales summary and the status
            ' refresh timer. Card flags take priority over table flags when the mode is chosen.
            If ModuloCartao = "1" Or ModuloCartaoLancamento = "1" Or ModuloMesaLancamento = "1" Or ModuloMesaLicencao = "1" Then
                lblresumo.Visibility = BarItemVisibility.Always
                ResumoVendas()
                tmratualizastatus.Enabled = True
                ' The service label was hidden earlier in the load and only comes back here, when
                ' service is charged.
                If StrCobrarServico = "1" Then
                    lblservico.Visible = True
                End If
                If ModuloCartao = "1" Or ModuloCartaoLancamento = "1" Then
                    ModuloVendaGeral = "CARTAO"

                ElseIf ModuloMesaLancamento = "1" Or ModuloMesaLicencao = "1" Then
                    ModuloVendaGeral = "MESA"

                Else
                    ModuloVendaGeral = "DELIVERY"

                End If

                ' Runs after ModuloVendaGeral is set, so the card column is built for the mode
                ' just chosen.
                CriaColunaCartao()

                ' When code entry is disabled, the card or table identification opens straight
                ' away instead of waiting for typed input.
                If TelasDesabilitarCodigo = "1" Then
                    AbreIdentificacaoMesaCartao()
                Else

                End If
            End If

            'Desabilita a tela de vendas
            If ConfiguracaoSistema.DadosEmissor.ModoGerencial Then
                ' These overrides run last, so management mode hides groups 1, 12, 28 and 39
                ' whatever the earlier rules decided.
                RibbonPageGroup1.Visible = False
                RibbonPageGroup12.Visible = False
                RibbonPageGroup28.Visible = False
                RibbonPageGroup39.Visible = False
            End If

        Catch ex As Exception

            ' Because everything above shares one Try, a failure in an early step, such as loading
            ' categories, skips every visibility rule and data load after it.
            Call GravaErroGeral(Err().Number, Err.Description, ex)
        End Try

    End Sub


End Class
