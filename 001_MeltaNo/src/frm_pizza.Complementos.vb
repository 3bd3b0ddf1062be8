' Manages the pizza form's add-on ("complemento") list and the selection mode that switches the
' shared product picker between pizza items and add-ons. LocalSelecao holds that mode: focusing or
' clicking the entry boxes and grids sets it and reloads subgroups and product tiles, and a tile
' click routes its code to GravaItem or GravaComplemento to match. Add-ons are inserted into
' gw_pizza_complemento under the current store and till number, then CarregaComplemento rereads
' them, rebinds the grid and recomputes totals from the pizza total label. Non-numeric text typed
' into either code box is passed to the search form instead of being looked up.
Imports DevExpress.Utils
Imports DevExpress.Utils.Paint
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ViewInfo
Imports DevExpress.XtraEditors.Drawing
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Card

Partial Public Class frm_pizza
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Rebuilds the add-on grid from the database for this till and store, newest first, and
    ''' recomputes the labels. The database id goes into the "Excluir" column, which the Delete key
    ''' and observation handlers read back as the row id. Example: pizza label 30 and add-ons
    ''' totalling 5 and 3 give an add-on total of 8 and an overall total of 38.
    ''' </summary>
    Private Sub CarregaComplemento()
        Try
            Dim dTableTemp As DataTable
            Dim dTableGrid As DataTable
            Dim i As Integer
            Dim TotalGeral As Double
            Dim TotalCarrinho As Double

            dTableGrid = New DataTable
            dTableTemp = New DataTable


            dTableGrid.Columns.Add("Excluir")
            dTableGrid.Columns.Add("Descrição")
            dTableGrid.Columns.Add("Obs")
            ' Typed as Double because AbreObservacao converts this column with CDbl to identify
            ' the product.
            dTableGrid.Columns.Add("Código", GetType(Double))

            TotalGeral = 0
            TotalCarrinho = 0

            ' An empty or non-numeric pizza total counts as zero, so the add-on total still
            ' displays.
            If IsNumeric(lbltotalpizza.Text) = True Then
                TotalCarrinho = CDbl(lbltotalpizza.Text)
            End If

            'Carregar Itens da Grid
            dTableTemp = RealizaConecaoMysqlDinamicaDataTable("select id,descricao,obs,total,codigo from gw_pizza_complemento where numero_caixa='" & EscapaSql(NumeroCaixa) & "' and idloja='" & EscapaSql(Idloja) & "' order by id desc", 1, 30, True)

            If dTableTemp.Rows.Count > 0 Then
                For i = 0 To dTableTemp.Rows.Count - 1
                    dTableGrid.Rows.Add(dTableTemp.Rows(i).Item("id"), dTableTemp.Rows(i).Item("descricao"), dTableTemp.Rows(i).Item("obs"), dTableTemp.Rows(i).Item("codigo"))
                    ' The price total is summed from the query but not shown in the grid.
                    TotalGeral = TotalGeral + CDbl(dTableTemp.Rows(i).Item("total"))
                Next
            End If

            ' Clearing the source first makes the grid drop the previous table before binding the
            ' new one.
            grdControlComplemento.DataSource = Nothing
            grdControlComplemento.DataSource = dTableGrid

            grdViewComplemento.OptionsView.ShowGroupPanel = False

            lbltotalcomplemento.Text = FormataMoedaBrasil2CasasDecimais(TotalGeral)

            lbltotal.Text = FormataMoedaBrasil2CasasDecimais(TotalCarrinho + TotalGeral)

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Inserts a single add-on with quantity 1 and total equal to its unit price, then clears the
    ''' entry fields, refocuses the code box and reloads the grid. The pending observation in
    ''' StrObsProdutoLancamento is stored with the row and then reset, so it cannot attach to the
    ''' next add-on.
    ''' </summary>
    Public Sub GravaComplemento()

        Try
            If IsNumeric(txtcodigocomplemento.Text) = True Then

                ' Nothing is written while the description label is empty, so an unresolved code
                ' adds no row.
                If lbldescricaocomplemento.Text <> "" Then
                    RealizaConecaoMysqlDinamicaDataTable("insert into gw_pizza_complemento (idloja,numero_caixa,codigo,descricao,qtd,unitario,total,codigo_operador,nome_operador,obs) values ('" & EscapaSql(Idloja) & "','" & EscapaSql(NumeroCaixa) & "','" & EscapaSql(txtcodigocomplemento.Text) & "','" & EscapaSql(lbldescricaocomplemento.Text) & "','" & "1" & "','" & FormataMoedaMysql(lblunitariocomplemento.Text) & "','" & FormataMoedaMysql(lblunitariocomplemento.Text) & "','" & CodigoUsuarioAbertura & "','" & EscapaSql(NomeUsuarioAbertura) & "','" & EscapaSql(StrObsProdutoLancamento) & "')", 1, 30, True)

                    StrObsProdutoLancamento = ""

                    txtcodigocomplemento.Text = ""
                    lbldescricaocomplemento.Text = ""
                    lblunitariocomplemento.Text = ""

                    txtcodigocomplemento.Select()

                    CarregaComplemento()
                End If

            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Sends the focused product tile's Codigo to the pizza entry when LocalSelecao is "PIZZA" and
    ''' to the add-on entry for any other value. Assigning the code box's Text raises its
    ''' TextChanged handler, which runs ConsultaProduto on the numeric code before GravaItem or
    ''' GravaComplemento records it.
    ''' </summary>
    Private Sub CarregaProduto()
        Try
            Dim drCategoriaAtual As DataRow
            If lytViewProdutos.RowCount > 0 Then
                drCategoriaAtual = lytViewProdutos.GetFocusedDataRow

                If Not IsNothing(drCategoriaAtual) Then

                    If LocalSelecao = "PIZZA" Then
                        txtcodigo.Text = drCategoriaAtual.Item("Codigo").ToString

                        GravaItem()
                    Else
                        txtcodigocomplemento.Text = drCategoriaAtual.Item("Codigo").ToString

                        GravaComplemento()
                    End If
                End If
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub grdControlProdutos_Click(sender As Object, e As EventArgs) Handles grdControlProdutos.Click
        CarregaProduto()
    End Sub
    ''' <summary>
    ''' Blanks non-numeric input, then looks the code up with the add-on flag set.
    ''' </summary>
    Private Sub txtcodigocomplemento_EditValueChanged(sender As Object, e As EventArgs)

        If IsNumeric(txtcodigocomplemento.Text) = False Then
            txtcodigocomplemento.Text = ""
        End If

        ConsultaProduto(txtcodigocomplemento.Text, True)
    End Sub
    ''' <summary>
    ''' Switches to add-on mode and reloads the picker only when the mode actually changes.
    ''' </summary>
    Private Sub txtcodigocomplemento_GotFocus(sender As Object, e As EventArgs)


        If LocalSelecao <> "COMPLEMENTO" Then
            LocalSelecao = "COMPLEMENTO"

            CarregaSubGrupos()
            CarregaDadosProduto()
        End If

    End Sub
    ''' <summary>
    ''' Enter records the add-on; GravaComplemento itself rejects non-numeric codes.
    ''' </summary>
    Private Sub txtcodigocomplemento_KeyDown(sender As Object, e As KeyEventArgs)


        If e.KeyCode = Keys.Enter Then
            GravaComplemento()
        End If

    End Sub
    ''' <summary>
    ''' Passes each typed character through SomenteNumeros and uses the returned character in its
    ''' place.
    ''' </summary>
    Private Sub txtcodigocomplemento_KeyPress(sender As Object, e As KeyPressEventArgs)

        e.KeyChar = CChar(SomenteNumeros(e))

    End Sub
    Private Sub BarButtonItem4_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick

        VoltarTela()

    End Sub
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick

        ProcurarProduto()

    End Sub
    ''' <summary>
    ''' Opens the search form with the key that matches the current selection mode.
    ''' </summary>
    Private Sub ProcurarProduto()
        Try
            If LocalSelecao = "PIZZA" Then
                CarregaFormProcura("PIZZA PIZZA")
            Else
                CarregaFormProcura("PIZZA COMPLEMENTO")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Private Sub BarButtonItem3_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick

        AbreObservacao()

    End Sub
    ''' <summary>
    ''' Prepares and shows the observation dialog. The product comes from the typed code when it is
    ''' numeric (a new item, so no row id), or else from the focused row of the grid for the current
    ''' mode (an existing item, whose id goes to IdCodigoObservacao). The pizza grid keeps its id in
    ''' "id", the add-on grid in "Excluir". The product's group and subgroup are copied into
    ''' ConfiguracaoSistema.Observacao before the modal dialog opens, and the pizza list is reloaded
    ''' once it closes.
    ''' </summary>
    Private Sub AbreObservacao()
        Try
            Dim LinhaSelecionada As DataRow
            Dim LinhaSelecionadaGrade As DataRow

            ' Reset first so values from an earlier observation never carry over when no product
            ' is found.
            StrObsProdutoLancamento = ""
            IdCodigoObservacao = ""

            ConfiguracaoSistema.Observacao.Grupo = ""
            ConfiguracaoSistema.Observacao.SubGrupo = ""

            cadastroProduto = New cls_cadastro_produtos

            cadastroProduto.IdLojaCadastro = CInt(Idloja)

            If LocalSelecao = "PIZZA" Then

                If IsNumeric(txtcodigo.Text) = True Then
                    IdCodigoObservacao = ""

                    cadastroProduto.CodigoProduto = CDbl(txtcodigo.Text)
                Else

                    If grdViewListaVendidos.DataRowCount > 0 Then
                        'Pegar qual o item da lista
                        LinhaSelecionadaGrade = grdViewListaVendidos.GetFocusedDataRow

                        IdCodigoObservacao = LinhaSelecionadaGrade.Item("id").ToString
                        cadastroProduto.CodigoProduto = CDbl(LinhaSelecionadaGrade.Item("Código").ToString)
                    End If

                End If

                FormularioSolicitadoPadrao = "PIZZA PIZZA OBS"
                FormTecladoVirtual = "PIZZA PIZZA OBS"

            Else

                If IsNumeric(txtcodigocomplemento.Text) = True Then
                    IdCodigoObservacao = ""
                    cadastroProduto.CodigoProduto = CDbl(txtcodigocomplemento.Text)
                Else

                    If grdViewComplemento.DataRowCount > 0 Then
                        'Pegar qual o item da lista
                        LinhaSelecionada = grdViewComplemento.GetFocusedDataRow
                        IdCodigoObservacao = LinhaSelecionada.Item("Excluir").ToString
                        cadastroProduto.CodigoProduto = CDbl(LinhaSelecionada.Item("Código").ToString)
                    End If

                End If

                FormularioSolicitadoPadrao = "PIZZA COMPLEMENTO OBS"
                FormTecladoVirtual = "PIZZA COMPLEMENTO OBS"

            End If

            ' When no positive code was resolved, group and subgroup keep the empty values set
            ' above.
            If cadastroProduto.CodigoProduto > 0 Then

                cadastroProduto.CarregaVariaveisProduto()

                ConfiguracaoSistema.Observacao.Grupo = cadastroProduto.Grupo
                ConfiguracaoSistema.Observacao.SubGrupo = cadastroProduto.SubGrupo

            End If

            cadastroProduto = Nothing

            frm_observacao.ShowDialog()

            CarregaPizza()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    Private Sub grdControlListaVendidos_Click(sender As Object, e As EventArgs) Handles grdControlListaVendidos.Click

        If LocalSelecao <> "PIZZA" Then
            LocalSelecao = "PIZZA"

            CarregaSubGrupos()
            CarregaDadosProduto()
        End If

    End Sub
    Private Sub grdControlComplemento_Click(sender As Object, e As EventArgs) Handles grdControlComplemento.Click

        If LocalSelecao <> "COMPLEMENTO" Then
            LocalSelecao = "COMPLEMENTO"

            CarregaSubGrupos()
            CarregaDadosProduto()
        End If

    End Sub
    ''' <summary>
    ''' Delete removes the focused sold item, identified by its "Id" column.
    ''' </summary>
    Private Sub grdControlListaVendidos_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlListaVendidos.KeyDown

        Try
            Dim drCategoriaAtual As DataRow

            If e.KeyCode = Keys.Delete Then

                If grdViewListaVendidos.RowCount > 0 Then
                    drCategoriaAtual = grdViewListaVendidos.GetFocusedDataRow

                    If Not IsNothing(drCategoriaAtual) Then
                        ExcluiLancados(drCategoriaAtual.Item("Id").ToString)
                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Delete removes the focused add-on using the database id that CarregaComplemento stored in
    ''' "Excluir".
    ''' </summary>
    Private Sub grdControlComplemento_KeyDown(sender As Object, e As KeyEventArgs) Handles grdControlComplemento.KeyDown

        Try
            Dim drCategoriaAtual As DataRow

            If e.KeyCode = Keys.Delete Then
                If grdViewComplemento.RowCount > 0 Then
                    drCategoriaAtual = grdViewComplemento.GetFocusedDataRow
                    If Not IsNothing(drCategoriaAtual) Then
                        ExcluiLancadosComplemento(drCategoriaAtual.Item("Excluir").ToString)
                    End If
                End If
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the add-on box, focusing the pizza code always resets the mode and reloads the
    ''' picker, even when already in pizza mode; yellow marks the active box until LostFocus.
    ''' </summary>
    Private Sub txtcodigo_GotFocus1(sender As Object, e As EventArgs) Handles txtcodigo.GotFocus
        txtcodigo.BackColor = Color.Yellow

        LocalSelecao = "PIZZA"

        CarregaSubGrupos()
        CarregaDadosProduto()

    End Sub

    ''' <summary>
    ''' Enter records a numeric pizza code; any other text, including empty, moves focus on to the
    ''' add-on code box.
    ''' </summary>
    Private Sub txtcodigo_KeyDown1(sender As Object, e As KeyEventArgs) Handles txtcodigo.KeyDown

        If e.KeyCode = Keys.Enter Then

            If IsNumeric(txtcodigo.Text) = True Then

                GravaItem()
            Else
                txtcodigocomplemento.Select()
            End If

        End If

    End Sub

    Private Sub txtcodigo_LostFocus(sender As Object, e As EventArgs) Handles txtcodigo.LostFocus
        txtcodigo.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Non-numeric text is copied into the search form's criterion, the box is cleared and the
    ''' pizza search opens. Example: typing "cal" sets the criterion to "cal" and leaves the box
    ''' empty. Clearing the box re-enters this handler with empty text, which takes the else branch
    ''' and calls ConsultaProduto with an empty code.
    ''' </summary>
    Private Sub txtcodigo_TextChanged(sender As Object, e As EventArgs) Handles txtcodigo.TextChanged

        If IsNumeric(txtcodigo.Text) = False And txtcodigo.Text <> "" Then

            lbldescricao.Text = ""
            lblunitario.Text = ""

            txtcodigo.Enabled = False

            frm_procura_geral.txtcriterio.Text = txtcodigo.Text

            txtcodigo.Text = ""
            txtcodigo.Enabled = True

            CarregaFormProcura("PIZZA PIZZA")

            txtcodigo.Select()

        Else
            ' Numeric or empty text is looked up as a pizza item (flag False).
            ConsultaProduto(txtcodigo.Text, False)
        End If

    End Sub

    Private Sub txtcodigocomplemento_GotFocus1(sender As Object, e As EventArgs) Handles txtcodigocomplemento.GotFocus
        txtcodigocomplemento.BackColor = Color.Yellow

        If LocalSelecao <> "COMPLEMENTO" Then
            LocalSelecao = "COMPLEMENTO"

            CarregaSubGrupos()
            CarregaDadosProduto()
        End If
    End Sub

    ''' <summary>
    ''' Enter records the add-on only for a numeric code; otherwise focus stays in this box.
    ''' </summary>
    Private Sub txtcodigocomplemento_KeyDown1(sender As Object, e As KeyEventArgs) Handles txtcodigocomplemento.KeyDown

        If e.KeyCode = Keys.Enter Then

            If IsNumeric(txtcodigocomplemento.Text) = True Then
                GravaComplemento()
            End If

        End If

    End Sub

    Private Sub txtcodigocomplemento_LostFocus(sender As Object, e As EventArgs) Handles txtcodigocomplemento.LostFocus
        txtcodigocomplemento.BackColor = Color.White

    End Sub

    ''' <summary>
    ''' Same flow as the pizza code box, but it clears the add-on labels, opens the add-on search
    ''' and looks the code up with the add-on flag set.
    ''' </summary>
    Private Sub txtcodigocomplemento_TextChanged(sender As Object, e As EventArgs) Handles txtcodigocomplemento.TextChanged

        If IsNumeric(txtcodigocomplemento.Text) = False And txtcodigocomplemento.Text <> "" Then

            lbldescricaocomplemento.Text = ""
            lblunitariocomplemento.Text = ""

            txtcodigocomplemento.Enabled = False

            frm_procura_geral.txtcriterio.Text = txtcodigocomplemento.Text

            txtcodigocomplemento.Text = ""
            txtcodigocomplemento.Enabled = True

            CarregaFormProcura("PIZZA COMPLEMENTO")

            txtcodigocomplemento.Select()

        Else

            ConsultaProduto(txtcodigocomplemento.Text, True)

        End If

    End Sub

End Class
