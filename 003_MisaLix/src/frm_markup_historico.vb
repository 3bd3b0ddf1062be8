' Shows the history of markup batches recorded in gw_markup_alteracao, lets the user inspect,
' print and undo one batch. The two ribbon check items act as a mutually exclusive filter between
' applied batches (desfazer=0) and reversal batches (desfazer=1). CarregaListaHistorico fills the
' master grid grdcontrol/GridView1 with one row per batch. A click on a row stores its row handle
' in LinhaGrid and loads that batch's product lines into GridControl1/GridView2 through
' CarregaProdutoLista. Printing and undoing both read the master row at LinhaGrid and refuse to
' run while the detail grid is empty, so a row must be clicked first.
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.Utils

Public Class frm_markup_historico
    ''' <summary>
    ''' Row handle of the master row last clicked; every reload of the master list resets it to 0,
    ''' which is the first row of the new list.
    ''' </summary>
    Dim LinhaGrid As Integer
    Private Sub VoltaTela()
        Me.Close()
    End Sub
    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        VoltaTela()
    End Sub

    Private Sub frm_markup_historico_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter is turned into Tab so the keyboard moves between fields.
        If e.KeyCode = Keys.Escape Then VoltaTela()
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{TAB}")
    End Sub

    Private Sub frm_markup_historico_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.prgbar2.Links(0).Visible = False 'coloco invisivel a progressbar
        CarregaListaHistorico()
        'mostra a empresa
        lblEmpresa.Caption = NomeEmpresa
    End Sub
    ''' <summary>
    ''' Rebuilds the master grid columns and its DataTable on each call, because the column set
    ''' depends on chkdesfeito. The grid columns bind to the DataTable by field name, so the
    ''' captions added here, the DataTable columns and the positional Rows.Add calls below must stay
    ''' in the same order and be kept in step.
    ''' </summary>
    Private Sub CarregaListaHistorico()
        On Error GoTo trataerro
        ' The detail grid is cleared too, so product lines of a batch from the previous list never
        ' stay on screen.
        Me.GridControl1.DataSource = Nothing
        Me.grdcontrol.DataSource = Nothing
        LinhaGrid = 0
        Me.prgbar2.Links(0).Visible = True
        Me.grdcontrol.DataSource = Nothing
        Dim InView As DevExpress.XtraGrid.Views.Base.ColumnView = Me.grdcontrol.MainView
        InView.Columns.Clear()
        Dim c As DevExpress.XtraGrid.Columns.GridColumn = InView.Columns.AddField("Nº Markup")
        c.VisibleIndex = Me.GridView1.Columns.Count
        c.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        c.OptionsColumn.AllowEdit = False
        ' Only reversal batches have a previous batch number, so this column exists only in the
        ' undone view; the print handler reads it only in that same mode.
        If Me.chkdesfeito.Checked = True Then
            c = InView.Columns.AddField("Nº Markup Alterado")
            c.VisibleIndex = Me.GridView1.Columns.Count
            c.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            c.OptionsColumn.AllowEdit = False
        End If

        c = InView.Columns.AddField("Id Loja")
        c.VisibleIndex = Me.GridView1.Columns.Count
        c.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        c.OptionsColumn.AllowEdit = False


        c = InView.Columns.AddField("Operador")
        c.VisibleIndex = Me.GridView1.Columns.Count
        c.DisplayFormat.FormatType.ToString()
        c.OptionsColumn.AllowEdit = False

        c = InView.Columns.AddField("Data")
        c.VisibleIndex = Me.GridView1.Columns.Count
        c.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        c.OptionsColumn.AllowEdit = False


        Dim tbHistorico As New System.Data.DataTable
        tbHistorico.Columns.Add("Nº Markup", GetType(Double))
        If Me.chkdesfeito.Checked = True Then
            tbHistorico.Columns.Add("Nº Markup Alterado", GetType(Double))
        End If
        tbHistorico.Columns.Add("Id Loja", GetType(Double))
        tbHistorico.Columns.Add("Operador", GetType(String))
        ' No type given, so the column holds the date and time as a string.
        tbHistorico.Columns.Add("Data")

        If Me.chkdesfeito.Checked = True Then
            ' group by numero_markup collapses the many product rows of a batch into one list row,
            ' newest number first; in reversal rows numero_markup_anterior holds the batch that
            ' was undone.
            Sql = "select * from gw_markup_alteracao where desfazer=1 group by numero_markup order by numero_markup desc"
        Else
            Sql = "select * from gw_markup_alteracao where desfazer=0 group by numero_markup order by numero_markup desc"
        End If

        RealizaConecaoMysql(Sql)
        With RsTabela
            If .HasRows Then
                ' DoEvents lets the form repaint while a long result is being read.
                While .Read
                    My.Application.DoEvents()
                    If Me.chkdesfeito.Checked = True Then
                        ' Values are passed positionally, in the same order as the DataTable
                        ' columns defined above for this mode.
                        tbHistorico.Rows.Add(RsTabela.Item("numero_markup"),
                                           RsTabela.Item("numero_markup_anterior"),
                                           RsTabela.Item("idloja"),
                                           RsTabela.Item("nome_operador"),
                                           RsTabela.Item("datahora"))
                    Else
                    tbHistorico.Rows.Add(RsTabela.Item("numero_markup"),
                                       RsTabela.Item("idloja"),
                                       RsTabela.Item("nome_operador"),
                                       RsTabela.Item("datahora"))
                    End If

                End While
            End If
        End With
        RsTabela.Close()
        Me.grdcontrol.DataSource = tbHistorico
        Me.GridView1.OptionsView.ShowGroupPanel = False
        ' Column widths are fitted after binding, so they follow the loaded data.
        TryCast(Me.grdcontrol.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()
        Me.prgbar2.Links(0).Visible = False
        Exit Sub
trataerro:
        GravaErroGeral(Err.Number,
                      Err.Description,
                      Nothing)
    End Sub

    ''' <summary>
    ''' Hit-testing uses the current mouse position, so clicks on headers or empty space are
    ''' ignored. A row counts only when its Nº Markup is numeric; for example, clicking a row
    ''' showing 57 stores its handle and loads the lines of batch 57.
    ''' </summary>
    Private Sub grdcontrol_Click(sender As System.Object, e As System.EventArgs) Handles grdcontrol.Click
        On Error GoTo trataerro
        Dim view As DevExpress.XtraGrid.Views.Grid.GridView = TryCast(sender, DevExpress.XtraGrid.Views.Grid.GridView)
        Dim pt As New Point
        Dim hi As GridHitInfo
        Dim NumeroMarkup As String = ""
        pt = Me.grdcontrol.PointToClient(Control.MousePosition)
        hi = Me.GridView1.CalcHitInfo(pt)
        If Not (hi.InRow OrElse hi.InRowCell) Then Exit Sub
        If hi.Column Is Nothing Then Exit Sub
        NumeroMarkup = Me.GridView1.GetRowCellValue(hi.RowHandle, "Nº Markup")
        If IsNumeric(NumeroMarkup) Then
            LinhaGrid = hi.RowHandle
            CarregaProdutoLista(NumeroMarkup)
        End If
        Exit Sub
trataerro:
        GravaErroGeral(Err.Number,
                      Err.Description,
                      Nothing)
    End Sub

    ''' <summary>
    ''' Loads every product line of the given batch number into the detail grid, whether the batch
    ''' is an applied one or a reversal, with the price before and after the change.
    ''' </summary>
    Private Sub CarregaProdutoLista(ByVal NumeroMarkup As String)
        On Error GoTo trataerro
        Me.prgbar2.Links(0).Visible = True
        Me.GridControl1.DataSource = Nothing
        Dim InView As DevExpress.XtraGrid.Views.Base.ColumnView = Me.GridControl1.MainView
        InView.Columns.Clear()
        Dim c As DevExpress.XtraGrid.Columns.GridColumn = InView.Columns.AddField("Código")
        c.VisibleIndex = Me.GridView1.Columns.Count
        c.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        c.OptionsColumn.AllowEdit = False

        c = InView.Columns.AddField("Descrição")
        c.VisibleIndex = Me.GridView1.Columns.Count
        c.DisplayFormat.FormatType.ToString()
        c.OptionsColumn.AllowEdit = False

        c = InView.Columns.AddField("Valor Anterior")
        c.VisibleIndex = Me.GridView1.Columns.Count
        c.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        c.OptionsColumn.AllowEdit = False
        ' Currency with two decimals in the current culture's format; a value of 12.5 shows with
        ' the culture's currency symbol and two decimal places.
        c.DisplayFormat.FormatString = "{0:c2}"
        c.UnboundType = DevExpress.Data.UnboundColumnType.Decimal


        c = InView.Columns.AddField("Valor Alterado")
        c.VisibleIndex = Me.GridView1.Columns.Count
        c.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        c.OptionsColumn.AllowEdit = False
        c.DisplayFormat.FormatString = "{0:c2}"
        c.UnboundType = DevExpress.Data.UnboundColumnType.Decimal

        Dim tbHistorico As New System.Data.DataTable
        tbHistorico.Columns.Add("Código", GetType(Double))
        tbHistorico.Columns.Add("Descrição", GetType(String))
        tbHistorico.Columns.Add("Valor Anterior", GetType(Double))
        tbHistorico.Columns.Add("Valor Alterado", GetType(Double))
        ' The batch number comes from the master grid cell and was checked with IsNumeric before
        ' this call.
        Sql = "select * from gw_markup_alteracao where numero_markup='" & NumeroMarkup & "'"
        RealizaConecaoMysql(Sql)
        With RsTabela
            If .HasRows Then
                While .Read
                    My.Application.DoEvents()
                    tbHistorico.Rows.Add(RsTabela.Item("codigo_produto"),
                                       RsTabela.Item("descricao"),
                                       RsTabela.Item("valor_anterior"),
                                       RsTabela.Item("valor_alterado"))
                End While
            End If
        End With
        RsTabela.Close()
        Me.GridControl1.DataSource = tbHistorico
        Me.GridView2.OptionsView.ShowGroupPanel = False
        TryCast(Me.GridControl1.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).BestFitColumns()
        Me.prgbar2.Links(0).Visible = False
        Exit Sub
trataerro:
        GravaErroGeral(Err.Number,
                      Err.Description,
                      Nothing)
    End Sub

    ''' <summary>
    ''' Prints the detail grid with a title and a subtitle taken from the selected master row:
    ''' operator, date and, in the undone view, the number of the batch that reversal undid.
    ''' </summary>
    Private Sub BarButtonItem16_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem16.ItemClick
        If Me.GridView2.RowCount <= 0 Then
            MsgBox("Necessário selecionar o Markup,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End If
        If IsNumeric(LinhaGrid) = False Then
            MsgBox("Necessário selecionar o Markup,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End If
        ' Print appearance is set on the detail view, which is the one passed to the report
        ' routine.
        Me.GridView2.OptionsPrint.ExpandAllGroups = False
        Me.GridView2.OptionsPrint.PrintDetails = True
        Me.GridView2.OptionsPrint.UsePrintStyles = True
        Me.GridView2.AppearancePrint.GroupFooter.BackColor = Color.White
        Me.GridView2.AppearancePrint.GroupFooter.Font = New Font(Me.GridView1.AppearancePrint.GroupFooter.Font, FontStyle.Bold)
        Me.GridView2.AppearancePrint.FooterPanel.Font = New Font(Me.GridView1.AppearancePrint.FooterPanel.Font, FontStyle.Bold)
        Me.GridView2.AppearancePrint.FooterPanel.BackColor = Color.White

        Dim desfeito As String
        If Me.chkdesfeito.Checked = True Then
            desfeito = " Markup Desfeito nº: " & Me.GridView1.GetRowCellValue(LinhaGrid, "Nº Markup Alterado")
        Else
            desfeito = ""
        End If
        Dim NumeroMarkup As String = Me.GridView1.GetRowCellValue(LinhaGrid, "Nº Markup")
        Dim Operador As String = Me.GridView1.GetRowCellValue(LinhaGrid, "Operador")
        Dim Data As String = Me.GridView1.GetRowCellValue(LinhaGrid, "Data")
        Dim titulorel As String
        If Me.chkdesfeito.Checked = True Then
            titulorel = "Histórico Markup Desfeito Nº " & NumeroMarkup
        Else
            titulorel = "Histórico Markup Realizado Nº " & NumeroMarkup
        End If

        'faço chamada da impressão
        FormataImpressaoRelatorio(Me.GridControl1,
                                  titulorel,
                                  "Operador Markup: " & Operador & " Data Markup: " & Data & desfeito,
                                  False, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)
    End Sub

    ''' <summary>
    ''' Undoes the selected applied batch. Steps in order: confirm, lock the form, get a new batch
    ''' number, read the selected batch number, stop if a reversal already points to it, then for
    ''' each product line write a reversal row and restore the product price. Each early exit
    ''' re-enables the form and hides the progress bar before returning.
    ''' </summary>
    Private Sub DesfazerMarkup()
        On Error GoTo trataerro
        If Me.GridView2.RowCount <= 0 Then
            MsgBox("Necessário selecionar o markup,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End If
        ' vbDefaultButton2 makes No the default answer, so pressing Enter does not undo.
        If MsgBox("Você deseja realmente desfazer este markup?", vbDefaultButton2 + MsgBoxStyle.YesNo, "Gw") = vbNo Then Exit Sub
        Me.Enabled = False
        Me.prgbar2.Links(0).Visible = True
        ' The new number is obtained before any write, so every reversal row of this undo shares
        ' it.
        Dim NumeroMarkup_ca As String = GeraNumeroMarkup()
        If IsNumeric(NumeroMarkup_ca) = False Then
            Me.Enabled = True
            Me.prgbar2.Links(0).Visible = False
            MsgBox("Ocorreu um erro na geração do numero do markup,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End If
        Dim NumeroMarkup As String = Me.GridView1.GetRowCellValue(LinhaGrid, "Nº Markup")
        If IsNumeric(NumeroMarkup) = False Then
            Me.Enabled = True
            Me.prgbar2.Links(0).Visible = False
            MsgBox("Ocorreu um erro para obter o numero do markup,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End If
        ' A batch counts as undone when any desfazer=1 row names it in numero_markup_anterior, so
        ' the same batch cannot be reversed twice.
        If ConsultaMysqlParametros("select id from gw_markup_alteracao where numero_markup_anterior=@p0 and desfazer=1", NumeroMarkup).Rows.Count > 0 Then
            Me.Enabled = True
            Me.prgbar2.Links(0).Visible = False
            MsgBox("Este markup já foi desfeito,operação cancelada!", MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End If
        ' Only the original applied rows of the batch are read, never earlier reversal rows
        ' carrying the same number.
        Sql = "select * from gw_markup_alteracao where numero_markup='" & NumeroMarkup & "' and desfazer=0"
        RealizaConecaoMysql(Sql)
        With RsTabela
            If .HasRows Then
                While .Read
                    ' The prices are swapped in the reversal row: a line that went from 10.00 to
                    ' 12.00 is recorded as 12.00 before and 10.00 after. Backslashes and single
                    ' quotes in text are doubled before being put into the SQL string. The writes
                    ' use the second connection because RsTabela is still being read in this loop.
                    Sql = "insert into gw_markup_alteracao (idloja,numero_caixa,numero_markup,codigo_operador,nome_operador,codigo_produto,descricao,valor_anterior,valor_alterado,datahora,data,desfazer,numero_markup_anterior) values ('" & RsTabela.Item("idloja") & "','" & NumeroCaixa & "','" & NumeroMarkup_ca & "','" & CodigoUsuarioAbertura & "','" & Replace(Replace(NomeUsuarioAbertura, "\", "\\"), "'", "''") & "','" & RsTabela.Item("codigo_produto") & "','" & Replace(Replace(RsTabela.Item("descricao").ToString(), "\", "\\"), "'", "''") & "','" & FormataMoedaMysql(RsTabela.Item("valor_alterado")) & "','" & FormataMoedaMysql(RsTabela.Item("valor_anterior")) & "','" & ObterDataHoraPadraoMysql() & "','" & ObterDataAtualPadraoMysql() & "','" & "1" & "','" & NumeroMarkup & "')"
                    RealizaConecaoMysql2(Sql)
                    RsTabela2.Close()
                    'altero o preço
                    Sql = "update gw_produto set valor_venda='" & FormataMoedaMysql(RsTabela.Item("valor_anterior")) & "' where excluido=0 and idloja='" & RsTabela.Item("idloja") & "' and codigo='" & RsTabela.Item("codigo_produto") & "'"
                    RealizaConecaoMysql2(Sql)
                    RsTabela2.Close()
                End While
            End If
        End With
        RsTabela.Close()
        Me.Enabled = True
        Me.prgbar2.Links(0).Visible = False
        MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
        ' On success the form switches to the undone view, so the reload shows the new reversal
        ' batch and the detail grid starts empty.
        Me.GridControl1.DataSource = Nothing
        Me.grdcontrol.DataSource = Nothing
        LinhaGrid = 0
        Me.cherealizado.Checked = False
        Me.chkdesfeito.Checked = True
        Me.RibbonPageGroup7.Enabled = False
        CarregaListaHistorico()
        Exit Sub
trataerro:
        GravaErroGeral(Err.Number,
                      Err.Description,
                      Nothing)
    End Sub

    Private Sub BarButtonItem8_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem8.ItemClick
        'chamo rotina
        DesfazerMarkup()
    End Sub

    Private Sub cherealizado_CheckedChanged(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles cherealizado.CheckedChanged
    End Sub

    Private Sub chkdesfeito_CheckedChanged(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles chkdesfeito.CheckedChanged
    End Sub

    ''' <summary>
    ''' The two check items mirror each other: whichever is clicked, the other takes the opposite
    ''' state. RibbonPageGroup7 is enabled only in the applied view, and the list is reloaded for
    ''' the new filter.
    ''' </summary>
    Private Sub cherealizado_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles cherealizado.ItemClick
        If Me.cherealizado.Checked = True Then
            Me.chkdesfeito.Checked = False
            Me.RibbonPageGroup7.Enabled = True
        Else
            Me.chkdesfeito.Checked = True
            Me.RibbonPageGroup7.Enabled = False

        End If
        CarregaListaHistorico()
    End Sub

    ''' <summary>
    ''' Same mirroring as the applied check item, seen from the undone side.
    ''' </summary>
    Private Sub chkdesfeito_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles chkdesfeito.ItemClick
        If Me.chkdesfeito.Checked = True Then
            Me.cherealizado.Checked = False
            Me.RibbonPageGroup7.Enabled = False
        Else
            Me.cherealizado.Checked = True
            Me.RibbonPageGroup7.Enabled = True
        End If
        CarregaListaHistorico()
    End Sub
End Class
