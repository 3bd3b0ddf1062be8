''' <summary>
''' Maintains a list of stock descriptions attached to the budget whose number is typed on
''' frm_orcamento_transferencia, and prints that list. Save and delete each build a new
''' cls_orcamento from the store id (Idloja), that budget number and the description text box. After
''' the call they reload the grid and clear the form. On Load the grid columns are built before the
''' first listing is bound. Selecting a row by clicking or with the arrow keys copies its
''' description into the text box, and delete works on that text. Function keys and toolbar buttons
''' route to the same methods.
''' </summary>
Public Class frm_orcamento_estoque

    ''' <summary>
    ''' Every method that uses this field first assigns a new instance, so no value carries over
    ''' from one operation to the next.
    ''' </summary>
    Dim orcamento As cls_orcamento

    Public Sub CriaEstruturaGrid()

        Try


            ' The description column is the only one given True in the third and final arguments
            ' and a Count summary. The operator and date columns use Sum.
            CriaColunaGridGeral(grdViewEstoque,
                                grdControlEstoque,
                                True,
                                "descricao", DevExpress.Utils.FormatType.None, False,
                                True, "",
                                True, True, True, False, "",
                                True, 0, False, True,
                                False, True,
                                True,
                                True, False, False, False,
                                False,
                                True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                "Descrição", DevExpress.Data.SummaryItemType.Count,
                                True)


            CriaColunaGridGeral(grdViewEstoque,
                                grdControlEstoque,
                                False,
                                "nome_operador", DevExpress.Utils.FormatType.None, False,
                                True, "",
                                False, True, True, False, "",
                                True, 0, True, False,
                                False, False,
                                True,
                                True, False, False, False,
                                False,
                                True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                "Operador", DevExpress.Data.SummaryItemType.Sum,
                                False)

            CriaColunaGridGeral(grdViewEstoque,
                                grdControlEstoque,
                                False,
                                "datahora", DevExpress.Utils.FormatType.Custom, False,
                                True, "",
                                False, True, True, False, "",
                                True, 0, True, False,
                                False, False,
                                True,
                                True, False, False, False,
                                False,
                                True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded,
                                "Data", DevExpress.Data.SummaryItemType.Sum,
                                False)

            ' On Load this runs before any data is bound, so CarregaListagemEstoque fits the
            ' columns again after it sets the data source.
            grdViewEstoque.BestFitColumns()

        Catch ex As Exception

            ' The Err object is filled in by the Catch, so its number and description match ex.
            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub
    Public Sub GravaEstoque()

        Try

            ' Only an exactly empty box is rejected; a description made only of spaces passes this
            ' check.
            If txtDescricao.Text = "" Then

                MsgBox("Necessário informar a descrição do estoque!", MsgBoxStyle.Critical, "Gw")
                txtDescricao.Focus()
                Return

            End If

            ' Errors from parsing the budget number or from cls_orcamento are caught here and
            ' shown to the user. Only errors outside this block reach GravaErroGeral.
            Try

                orcamento = New cls_orcamento()

                orcamento.IdLojaCadastro = Idloja
                ' CDbl throws if the budget text box on the other form is empty or not numeric.
                ' The inner Catch reports that as a message and nothing is saved.
                orcamento.NumeroOrcamento = CDbl(frm_orcamento_transferencia.txtNumeroOrcamento.Text)
                orcamento.DescricaoEstoque = txtDescricao.Text

                orcamento.GravaEstoque()

                ' The listing is reloaded before the form is reset, so the new entry is visible
                ' and the box is empty for the next one.
                CarregaListagemEstoque()
                NovoForm()

            Catch ex As Exception

                orcamento = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")

            End Try

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub
    Public Sub CarregaListagemEstoque()

        Try

            Try

                ' The listing is selected by store id and budget number only; the description is
                ' not set.
                orcamento = New cls_orcamento()
                orcamento.IdLojaCadastro = Idloja
                orcamento.NumeroOrcamento = CDbl(frm_orcamento_transferencia.txtNumeroOrcamento.Text)
                ' CarregaDescricaoCampo reads rows back as DataRow, so the result must carry a
                ' "descricao" column.
                grdControlEstoque.DataSource = orcamento.CarregaListagemEstoque
                grdViewEstoque.BestFitColumns()
                orcamento = Nothing


            Catch ex As Exception

                orcamento = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")

            End Try

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub
    Public Sub NovoForm()

        Try
            lblEmpresa.Caption = NomeFantasia
            txtDescricao.Text = ""
            txtDescricao.Select()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Public Sub ExcluiEstoque()

        Try

            ' Deletion uses whatever text is in the box, whether it was copied from a row or typed
            ' by hand. This check rejects only an empty box.
            If txtDescricao.Text = "" Then

                MsgBox("Necessário selecionar a descrição,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Return

            End If

            ' DefaultButton2 makes No the default, so pressing Enter on the prompt cancels the
            ' delete.
            If MsgBox("Você confirmar a exclusão deste estoque?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo, "Gw") = MsgBoxResult.Yes Then

                Try

                    orcamento = New cls_orcamento
                    orcamento.IdLojaCadastro = Idloja
                    orcamento.NumeroOrcamento = CDbl(frm_orcamento_transferencia.txtNumeroOrcamento.Text)
                    orcamento.DescricaoEstoque = txtDescricao.Text
                    orcamento.ExcluiEstoque()
                    orcamento = Nothing
                    ' The grid is refreshed before the success message, and the box is cleared
                    ' only after the user closes that message.
                    CarregaListagemEstoque()
                    MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
                    NovoForm()

                Catch ex As Exception

                    orcamento = Nothing
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")

                End Try


            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    Public Sub VoltaTela()
        Me.Close()
    End Sub
    Public Sub CarregaDescricaoCampo()

        Try
            ' Even with rows present, GetFocusedDataRow can return Nothing, so its result is
            ' checked before column access.
            If grdViewEstoque.RowCount > 0 Then
                Dim dr As DataRow

                dr = grdViewEstoque.GetFocusedDataRow

                If Not IsNothing(dr) Then
                    txtDescricao.Text = dr("descricao").ToString
                End If


            End If

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub
    Public Sub Imprimir()

        Try

            ' An empty grid prints nothing.
            If grdViewEstoque.RowCount <= 0 Then Return
            ' Groups are printed without being expanded. Group footers and the footer panel get a
            ' white background and a bold version of their current font.
            grdViewEstoque.OptionsPrint.ExpandAllGroups = False
            grdViewEstoque.OptionsPrint.PrintDetails = True
            grdViewEstoque.OptionsPrint.UsePrintStyles = True
            grdViewEstoque.AppearancePrint.GroupFooter.BackColor = Color.White
            grdViewEstoque.AppearancePrint.GroupFooter.Font = New Font(grdViewEstoque.AppearancePrint.GroupFooter.Font, FontStyle.Bold)

            grdViewEstoque.AppearancePrint.FooterPanel.Font = New Font(grdViewEstoque.AppearancePrint.FooterPanel.Font, FontStyle.Bold)
            grdViewEstoque.AppearancePrint.FooterPanel.BackColor = Color.White
            ' The title "Estoque Orçamento" and the remaining layout arguments go to the shared
            ' report routine.
            FormataImpressaoRelatorio(grdControlEstoque, "Estoque Orçamento", "", False, "", Nothing, Nothing, Nothing, False, 100, 40, 0, 0)

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    Private Sub frm_orcamento_estoque_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Columns must exist before data is bound. NovoForm then sets the company caption and
        ' clears the description.
        CriaEstruturaGrid()
        CarregaListagemEstoque()
        NovoForm()

    End Sub

    Private Sub frm_orcamento_estoque_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Keys are ignored while the form is disabled.
        If Not Enabled Then Return

        ' F3 starts a new entry, F5 saves, F8 deletes and Escape closes. The same actions are also
        ' bound to buttons.
        If e.KeyCode = Keys.F3 Then NovoForm()
        If e.KeyCode = Keys.F5 Then GravaEstoque()
        If e.KeyCode = Keys.F8 Then ExcluiEstoque()
        If e.KeyCode = Keys.Escape Then VoltaTela()

    End Sub

    Private Sub frm_orcamento_estoque_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Each typed character is uppercased and passed through RemoveAcentos, and the returned
        ' string is converted back to a single char. For example, a typed 'a' reaches the control
        ' as 'A'.
        e.KeyChar = Char.ToUpper(e.KeyChar)
        e.KeyChar = Convert.ToChar(RemoveAcentos(Convert.ToString(e.KeyChar)))
    End Sub

    Private Sub btnNovo_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        NovoForm()
    End Sub

    Private Sub btnSalvaLancamento_Click(sender As System.Object, e As System.EventArgs) Handles btnSalvaLancamento.Click
        GravaEstoque()
    End Sub

    Private Sub btnSalva_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSalva.ItemClick
        GravaEstoque()
    End Sub

    Private Sub btnExcluir_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        ExcluiEstoque()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub

    Private Sub grdControlEstoque_Click(sender As System.Object, e As System.EventArgs) Handles grdControlEstoque.Click
        CarregaDescricaoCampo()
    End Sub

    Private Sub grdControlEstoque_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlEstoque.KeyUp
        ' On KeyUp the focus has already moved, so the newly focused row's description is loaded.
        If e.KeyCode = Keys.Up Or e.KeyCode = Keys.Down Then CarregaDescricaoCampo()
    End Sub

    Private Sub txtDescricao_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtDescricao.KeyDown

        ' Pressing Enter in the description box saves, the same as F5.
        If e.KeyCode = Keys.Enter Then GravaEstoque()

    End Sub

    Private Sub btnImprimir_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimir.ItemClick
        Imprimir()
    End Sub
End Class
