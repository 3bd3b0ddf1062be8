' Builds and fills the two grids of the sales receipt form. One shows the payment entries already
' recorded for the current order. The other lists the payment methods the cashier can pick from.
' CarregaFormaLancadas rebuilds the recorded-entries grid from gw_caixa_detalha rows with
' excluido=0, sums their values and updates the received-total and change labels. Each row's
' delete button is wired to btnExcluirFormaPagamento_ButtonClick, while ExcluiFormaLancada flags
' an entry as excluded and reloads the grid. CarregaFormasPagamento builds the method list in a
' fixed order and adds PENDURA and CORTESIA entries only when the shared PagamentoCreditoPendura
' flag is off.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports MySql.Data.MySqlClient


Partial Public Class frm_vendas_recebimento
    Inherits DevExpress.XtraEditors.XtraForm

#Region "funções"


    ''' <summary>
    ''' Recreates the columns and the bound table on every call, so reloading (for example after a
    ''' deletion) replaces the grid's content instead of appending to it.
    ''' </summary>
    Public Sub CarregaFormaLancadas()
        Try
            ' Unbinds the previous table first, so the columns can be cleared and rebuilt before
            ' the new table is bound near the end.
            gdclancado.DataSource = Nothing
            Dim NumeroAleatorio = mdlfuncoesgerais.NumeroAleatorio.Next(mdlfuncoesgerais.NumeroInicialAleatorio, mdlfuncoesgerais.NumeroFinalAleatorio)

            Dim objColuns As GridColumn
            Dim View = CType(gdclancado.MainView, ColumnView)
            View.Columns.Clear()

            ' The id column holds the gw_caixa_detalha key; it is kept in the grid but hidden with
            ' zero width.
            objColuns = View.Columns.AddField("id")
            ' Using the current column count as VisibleIndex places each new column after those
            ' already added, in the order of these AddField calls.
            objColuns.VisibleIndex = gdvlancado.Columns.Count
            objColuns.DisplayFormat.FormatType = FormatType.Numeric
            objColuns.OptionsColumn.AllowEdit = False
            objColuns.OptionsFilter.AllowFilter = False
            objColuns.Width = 0
            objColuns.Visible = False
            objColuns.OptionsColumn.AllowSort = DefaultBoolean.False
            objColuns.OptionsColumn.AllowMove = False
            ' Memo editors let multi-line descriptions wrap inside the cell, which RowAutoHeight
            ' below relies on to show PENDURA and CORTESIA lines fully.
            Dim riMemoEditDescricao = New RepositoryItemMemoEdit()
            Dim riMemoEdittipo = New RepositoryItemMemoEdit()

            objColuns = View.Columns.AddField("Descrição")
            objColuns.VisibleIndex = gdvlancado.Columns.Count
            objColuns.DisplayFormat.FormatType.ToString()
            objColuns.OptionsColumn.AllowEdit = False
            objColuns.OptionsFilter.AllowFilter = False
            objColuns.OptionsColumn.AllowSort = DefaultBoolean.False
            objColuns.OptionsColumn.AllowMove = False
            objColuns.ColumnEdit = riMemoEditDescricao

            objColuns = View.Columns.AddField("Tipo")
            objColuns.VisibleIndex = gdvlancado.Columns.Count
            objColuns.DisplayFormat.FormatType.ToString()
            objColuns.OptionsColumn.AllowEdit = False
            objColuns.OptionsFilter.AllowFilter = False
            objColuns.Visible = False
            objColuns.ColumnEdit = riMemoEdittipo
            objColuns.OptionsColumn.AllowSort = DefaultBoolean.False
            objColuns.OptionsColumn.AllowMove = False


            objColuns = View.Columns.AddField("Valor")
            objColuns.VisibleIndex = gdvlancado.Columns.Count
            objColuns.DisplayFormat.FormatType = FormatType.Numeric
            objColuns.OptionsColumn.AllowEdit = False
            objColuns.OptionsFilter.AllowFilter = False
            objColuns.OptionsColumn.AllowSort = DefaultBoolean.False
            objColuns.OptionsColumn.AllowMove = False
            ' Shows the value as currency with two decimals in the current culture.
            objColuns.DisplayFormat.FormatString = "{0:c2}"

            Dim riItemButtonEditExcluir As RepositoryItemButtonEdit
            riItemButtonEditExcluir = New RepositoryItemButtonEdit

            riItemButtonEditExcluir.Buttons(0).Kind = 2
            ' Hides the cell text so the Excluir cell shows only the button.
            riItemButtonEditExcluir.TextEditStyle = TextEditStyles.HideTextEditor


            ' A new repository item and handler are created on each reload, since the columns that
            ' used the previous one were cleared above.
            AddHandler riItemButtonEditExcluir.ButtonClick, AddressOf Me.btnExcluirFormaPagamento_ButtonClick

            'Adiciona a coluna Delete na grid
            objColuns = View.Columns.AddField("Excluir")
            objColuns.VisibleIndex = gdvlancado.Columns.Count
            objColuns.DisplayFormat.FormatType = FormatType.Custom
            objColuns.OptionsFilter.AllowFilter = False
            objColuns.OptionsColumn.AllowSort = DefaultBoolean.False
            objColuns.OptionsColumn.AllowMove = False
            objColuns.ColumnEdit = riItemButtonEditExcluir


            ' Column names match the AddField names above so the grid columns bind to them; the
            ' untyped Excluir column receives the entry id.
            Dim dtbFixaRecebimento = New DataTable()
            dtbFixaRecebimento.Columns.add("id", GetType(Double))
            dtbFixaRecebimento.Columns.add("Descrição", GetType(String))
            dtbFixaRecebimento.Columns.add("Tipo", GetType(String))
            dtbFixaRecebimento.Columns.add("Valor", GetType(Double))
            dtbFixaRecebimento.Columns.add("Excluir")


            ' A non-numeric service label is reset to the Brazilian-format zero "0,00".
            If IsNumeric(lblservico.Text) = False Then
                lblservico.Text = "0,00"
            End If
            Dim TotaLancado As Double = 0
            ' Converts the label text implicitly; text that cannot become a Double raises an
            ' exception, which is logged below, and the labels are left as they were.
            Dim TotaLPedido As Double = lbltotal.Text


            Dim dtbFormaLancadas As DataTable = New DataTable
            ' The query depends on the sale module. BILHETERIA and BALCAO filter by store, cash
            ' register and the escaped typed order number. DELIVERY uses
            ' StrNumeroPedidoDeliveryBase, but only when the typed order number is numeric. CARTAO
            ' and MESA use NumeroPedidoBase with no cash-register filter. Any other module value
            ' leaves the table empty, so the grid is empty and both totals are zero.
            Select Case mdlfuncoesgerais.ModuloVendaGeral

                Case Is = "BILHETERIA"
                    dtbFormaLancadas = mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("select * from gw_caixa_detalha where excluido=0 and idloja='" & MdlLicenca.Idloja & "' and numero_caixa='" & MdlLicenca.NumeroCaixa & "' and numero_pedido='" & MySqlHelper.EscapeString(txtNumeroPedido.Text) & "' order by id asc", 1, 30, True)
                Case Is = "DELIVERY"
                    If IsNumeric(txtNumeroPedido.Text) Then
                        dtbFormaLancadas = mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("select * from gw_caixa_detalha where excluido=0 and idloja='" & MdlLicenca.Idloja & "' and numero_pedido='" & mdlfuncoesgerais.StrNumeroPedidoDeliveryBase & "' order by id asc", 1, 30, True)
                    End If
                Case Is = "BALCAO"
                    dtbFormaLancadas = mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("select * from gw_caixa_detalha where excluido=0 and idloja='" & MdlLicenca.Idloja & "' and numero_caixa='" & MdlLicenca.NumeroCaixa & "' and numero_pedido='" & MySqlHelper.EscapeString(txtNumeroPedido.Text) & "' order by id asc", 1, 30, True)
                Case Is = "CARTAO", "MESA"
                    dtbFormaLancadas = mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("select * from gw_caixa_detalha where excluido=0 and idloja='" & MdlLicenca.Idloja & "' and numero_pedido='" & NumeroPedidoBase & "' order by id asc", 1, 30, True)
            End Select

            Dim strdescricao As String = ""

            If dtbFormaLancadas.Rows.Count > 0 Then
                For i = 0 To dtbFormaLancadas.Rows.Count - 1


                    ' PENDURA rows show the description, the client name and "Saldo R$" with the
                    ' balance, each on its own line; CORTESIA rows show the description and the
                    ' client name; other rows show the description only.
                    If dtbFormaLancadas.Rows(i)("descricao") = "PENDURA" Or dtbFormaLancadas.Rows(i)("descricao") = "CORTESIA" Then

                        If dtbFormaLancadas.Rows(i)("descricao") = "PENDURA" Then
                            strdescricao = dtbFormaLancadas.Rows(i)("descricao") & vbNewLine & dtbFormaLancadas.Rows(i)("nome_cliente") & vbNewLine & "Saldo R$ " & mdlfuncoesgerais.FormataMoedaBrasil2CasasDecimais(dtbFormaLancadas.Rows(i)("saldo"))
                        Else
                            strdescricao = dtbFormaLancadas.Rows(i)("descricao") & vbNewLine & dtbFormaLancadas.Rows(i)("nome_cliente")
                        End If

                    Else
                        strdescricao = dtbFormaLancadas.Rows(i)("descricao")
                    End If


                    ' The id is passed twice, once as the hidden key and once as the Excluir cell
                    ' value, so the delete button's row carries the entry id.
                    dtbFixaRecebimento.Rows.Add(dtbFormaLancadas.Rows(i)("id"), strdescricao, dtbFormaLancadas.Rows(i)("tipo"), dtbFormaLancadas.Rows(i)("valor"), dtbFormaLancadas.Rows(i)("id"))


                    ' Example: entries of 30.00 and 20.00 give TotaLancado 50.00. With an order
                    ' total of 45,00 the change label shows 5,00; with 60,00 it shows -10,00, the
                    ' amount still due.
                    TotaLancado = TotaLancado + dtbFormaLancadas.Rows(i)("valor")
                Next
            End If


            gdclancado.DataSource = dtbFixaRecebimento

            gdvlancado.RowHeight = 20
            gdvlancado.OptionsView.RowAutoHeight = True
            gdvlancado.BestFitColumns()
            gdvlancado.OptionsView.ShowGroupPanel = False

            ' Takes the font name from the payment-methods grid so both grids share the same
            ' typeface at 14 points.
            Dim Font = New Font(gdvFormaPagamento.Appearance.Row.Font.Name, 14)
            gdvlancado.Appearance.HeaderPanel.Font = Font
            gdvlancado.Appearance.Row.Font = Font

            ' With PagamentoCreditoPendura on, the order total is replaced by the sum received, so
            ' the change label always shows zero.
            If mdlfuncoesgerais.PagamentoCreditoPendura = True Then

                lbltotal.Text = mdlfuncoesgerais.FormataMoedaBrasil2CasasDecimais(TotaLancado)
                TotaLPedido = TotaLancado

            End If

            lbltotalrecebimento.Text = mdlfuncoesgerais.FormataMoedaBrasil2CasasDecimais(TotaLancado)

            lbltroco.Text = mdlfuncoesgerais.FormataMoedaBrasil2CasasDecimais(TotaLancado - TotaLPedido)


        Catch ex As Exception
            ' On any error the exception is logged; earlier steps such as clearing the grid are
            ' not undone.
            MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing when the id is not numeric, for example an empty cell. Otherwise it sets
    ''' excluido=1, which keeps the row in gw_caixa_detalha but hides it from the excluido=0 query.
    ''' It then reloads the grid so the totals and change are recalculated.
    ''' </summary>
    Private Sub ExcluiFormaLancada(IdFormaPagamento As String)
        Try

            If IsNumeric(IdFormaPagamento) = True Then
                Dim NumeroAleatorio = mdlfuncoesgerais.NumeroAleatorio.Next(mdlfuncoesgerais.NumeroInicialAleatorio, mdlfuncoesgerais.NumeroFinalAleatorio)
                mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("update gw_caixa_detalha set excluido=1 where id='" & IdFormaPagamento & "'", 1, 30, True)
                CarregaFormaLancadas()
            End If

        Catch ex As Exception
            MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub





    ''' <summary>
    ''' Builds the selectable methods grid with only id, Descrição and Tipo columns, with no value
    ''' or delete column. It reads only methods with nao_visualizar_pdv=0 and excluido=0 for the
    ''' current store.
    ''' </summary>
    Private Sub CarregaFormasPagamento()

        Try
            gdcFormaPagamento.DataSource = Nothing

            Dim NumeroAleatorio = mdlfuncoesgerais.GeraNumeroRandow()

            Dim objColunsFix As GridColumn
            Dim ViewFix = CType(gdcFormaPagamento.MainView, ColumnView)

            ViewFix.Columns.Clear()

            objColunsFix = ViewFix.Columns.AddField("id")
            objColunsFix.VisibleIndex = gdvFormaPagamento.Columns.Count
            objColunsFix.DisplayFormat.FormatType = FormatType.Numeric
            objColunsFix.OptionsColumn.AllowEdit = False
            objColunsFix.OptionsFilter.AllowFilter = False
            objColunsFix.Width = 0
            objColunsFix.Visible = False
            objColunsFix.OptionsColumn.AllowSort = DefaultBoolean.False
            objColunsFix.OptionsColumn.AllowMove = False
            Dim riMemoEditDescricao = New RepositoryItemMemoEdit()
            Dim riMemoEdittipo = New RepositoryItemMemoEdit()

            objColunsFix = ViewFix.Columns.AddField("Descrição")
            objColunsFix.VisibleIndex = gdvFormaPagamento.Columns.Count
            objColunsFix.DisplayFormat.FormatType.ToString()
            objColunsFix.OptionsColumn.AllowEdit = False
            objColunsFix.OptionsFilter.AllowFilter = False
            objColunsFix.OptionsColumn.AllowSort = DefaultBoolean.False
            objColunsFix.OptionsColumn.AllowMove = False
            objColunsFix.ColumnEdit = riMemoEditDescricao

            objColunsFix = ViewFix.Columns.AddField("Tipo")
            objColunsFix.VisibleIndex = gdvFormaPagamento.Columns.Count
            objColunsFix.DisplayFormat.FormatType.ToString()
            objColunsFix.OptionsColumn.AllowEdit = False
            objColunsFix.OptionsFilter.AllowFilter = False
            objColunsFix.ColumnEdit = riMemoEdittipo
            objColunsFix.OptionsColumn.AllowSort = DefaultBoolean.False
            objColunsFix.OptionsColumn.AllowMove = False


            Dim dtbFixaRecebimento = New DataTable()
            dtbFixaRecebimento.Columns.add("id", GetType(Double))
            dtbFixaRecebimento.Columns.add("Descrição", GetType(String))
            dtbFixaRecebimento.Columns.add("Tipo", GetType(String))


            Dim dtbFormaPagamento As DataTable = New DataTable

            ' The first block holds ESPECIE and CHEQUE sorted by tipo descending, so ESPECIE comes
            ' before CHEQUE.
            dtbFormaPagamento = mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("select * from gw_formas_recebimento where nao_visualizar_pdv=0 and excluido=0 and idloja='" & MdlLicenca.Idloja & "' and (tipo='ESPECIE' or tipo='CHEQUE')  order by tipo desc", 1, 30, True)
            If dtbFormaPagamento.Rows.Count > 0 Then
                For i = 0 To dtbFormaPagamento.Rows.Count - 1
                    dtbFixaRecebimento.Rows.Add(dtbFormaPagamento.Rows(i)("id"), dtbFormaPagamento.Rows(i)("descricao"), dtbFormaPagamento.Rows(i)("tipo"))
                Next
            End If

            If mdlfuncoesgerais.PagamentoCreditoPendura = False Then
                ' These two entries come from no database row; ids -1 and -2 mark them, and the
                ' strings are converted to the Double id column when the rows are added.
                dtbFixaRecebimento.Rows.Add("-1", "PENDURA", "PENDURA")
                dtbFixaRecebimento.Rows.Add("-2", "CORTESIA", "CORTESIA")
            End If

            dtbFormaPagamento = Nothing

            ' The remaining method types follow in ascending order of tipo, after the fixed
            ' entries.
            dtbFormaPagamento = mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("select * from gw_formas_recebimento where nao_visualizar_pdv=0 and excluido=0 and idloja='" & MdlLicenca.Idloja & "' and tipo<>'ESPECIE' and tipo<>'CHEQUE' order by tipo asc", 1, 30, True)
            If dtbFormaPagamento.Rows.Count > 0 Then
                For i = 0 To dtbFormaPagamento.Rows.Count - 1
                    dtbFixaRecebimento.Rows.Add(dtbFormaPagamento.Rows(i)("id"), dtbFormaPagamento.Rows(i)("descricao"), dtbFormaPagamento.Rows(i)("tipo"))
                Next
            End If

            gdcFormaPagamento.DataSource = dtbFixaRecebimento

            gdvFormaPagamento.RowHeight = 20
            gdvFormaPagamento.OptionsView.RowAutoHeight = True
            gdvFormaPagamento.BestFitColumns()
            gdvFormaPagamento.OptionsView.ShowGroupPanel = False

            Dim Font = New Font(gdvFormaPagamento.Appearance.Row.Font.Name, 14)
            gdvFormaPagamento.Appearance.HeaderPanel.Font = Font
            gdvFormaPagamento.Appearance.Row.Font = Font

        Catch ex As Exception
            ' Errors are logged, and the grid stays unbound if the failure happened before the
            ' data source was set.
            MdlErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try


    End Sub






#End Region

End Class
