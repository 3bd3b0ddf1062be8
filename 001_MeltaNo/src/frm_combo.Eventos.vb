' Handles the combo assembly form's events: typing a product code, entering a quantity, removing
' launched items and opening product observations. A numeric code runs ConsultaProduto. Any other
' text is moved into the search form's criterion and opens the search. Enter moves from the code
' to the quantity, and Enter in the quantity calls GravaItem. The observation dialog reads shared
' settings that AbreObservacao fills just before showing it, and errors are recorded through
' GravaErroGeral.
Partial Public Class frm_combo
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub BarButtonItem1_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        FinalizaCombo()

    End Sub

    Private Sub txtqtd_GotFocus(sender As Object, e As System.EventArgs) Handles txtqtd.GotFocus
        ' Each field sets a different tag in the shared FormTecladoVirtual, so its value shows
        ' which field of this form last took focus.
        FormTecladoVirtual = "MONTA COMBO QTD"
    End Sub

    Private Sub txtqtd_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtqtd.KeyDown
        If e.KeyCode = Keys.Enter Then
            GravaItem()
        End If
    End Sub

    Private Sub txtqtd_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtqtd.KeyPress
        ' The typed key is replaced by whatever SomenteNumeros returns for this event.
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub grdControlLancado_Click(sender As Object, e As System.EventArgs) Handles grdControlLancado.Click

    End Sub

    Private Sub grdControlLancado_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlLancado.KeyDown
        If e.KeyCode = Keys.Delete Then
            Try
                If grdViewLancado.RowCount > 0 Then


                    ' Delete removes the focused row by its Id. Any error during removal is
                    ' recorded like the other handlers.
                    Dim Dr As DataRow = grdViewLancado.GetFocusedDataRow()

                    ' GetFocusedDataRow can return Nothing, for example when the focused row is
                    ' not a data row, so the Id is read only when a row exists.
                    If IsNothing(Dr) = False Then
                        ExcluiLancados(Dr("Id").ToString())
                    End If
                End If
            Catch ex As Exception
                GravaErroGeral(Err.Number, Err.Description, ex)
            End Try


        End If
    End Sub

    Private Sub ProcurarProduto()
        Try
            CarregaFormProcura("PRODUTO COMBO")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        ProcurarProduto()
    End Sub

    Private Sub txtcodigo_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs)

    End Sub

    Private Sub AbreObservacao()
        Try
            ' Shared observation state is cleared first so values from an earlier product do not
            ' reach the dialog when no product is found below.
            StrObsProdutoLancamento = ""
            IdCodigoObservacao = ""
            ConfiguracaoSistema.Observacao.SubGrupo = ""
            ConfiguracaoSistema.Observacao.Grupo = ""

            cadastroProduto = New cls_cadastro_produtos

            cadastroProduto.IdLojaCadastro = Idloja
            ' A numeric code box takes priority. Otherwise the focused launched row supplies both
            ' the code and the Id that the observation is tied to.
            If IsNumeric(txtcodigo.Text) = True Then
                IdCodigoObservacao = ""
                cadastroProduto.CodigoProduto = txtcodigo.Text
            Else
                If grdViewLancado.DataRowCount > 0 Then
                    Dim dr As DataRow = grdViewLancado.GetFocusedDataRow()
                    IdCodigoObservacao = dr("Id").ToString()
                    cadastroProduto.CodigoProduto = dr("Código").ToString()
                End If
            End If

            ' Group and subgroup are loaded only when a code greater than zero was set. If neither
            ' source gave one, they stay empty.
            If cadastroProduto.CodigoProduto > 0 Then
                cadastroProduto.CarregaVariaveisProduto()
                ConfiguracaoSistema.Observacao.SubGrupo = cadastroProduto.SubGrupo
                ConfiguracaoSistema.Observacao.Grupo = cadastroProduto.Grupo
            End If

            ' Both tags are set before the modal dialog opens, because ShowDialog blocks until it
            ' closes.
            FormularioSolicitadoPadrao = "MONTAGEM COMBO"
            FormTecladoVirtual = "MONTAGEM COMBO"
            cadastroProduto = Nothing
            frm_observacao.ShowDialog()

            ' Runs after the dialog closes, so the subgroup list is reloaded once the observation
            ' has been edited.
            CarregaListaSubGrupo()

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try

    End Sub

    Private Sub BarButtonItem3_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        AbreObservacao()
    End Sub

    Private Sub BarButtonItem4_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        VoltaTela()
    End Sub

    Private Sub txtcodigo_EditValueChanged_1(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub txtcodigo_GotFocus1(sender As System.Object, e As System.EventArgs)

    End Sub


    Private Sub txtcodigo_KeyDown1(sender As System.Object, e As System.Windows.Forms.KeyEventArgs)

    End Sub

    Private Sub txtcodigo_GotFocus2(sender As Object, e As System.EventArgs) Handles txtcodigo.GotFocus
        PintaCampoSelecao(txtcodigo, False)
        FormTecladoVirtual = "MONTA COMBO CODIGO"

    End Sub

    Private Sub txtcodigo_KeyDown2(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtcodigo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtqtd.Select()
        End If
    End Sub

    Private Sub txtcodigo_TextChanged(sender As Object, e As System.EventArgs) Handles txtcodigo.TextChanged

        ' A text such as "abc" takes the search path. Digits, or an empty box, go to
        ' ConsultaProduto.
        If IsNumeric(txtcodigo.Text) = False And txtcodigo.Text <> "" Then

            txtcodigo.Enabled = False

            frm_procura_geral.txtcriterio.Text = txtcodigo.Text
            ' Clearing the text raises this handler again. With empty text it takes the else
            ' branch and calls ConsultaProduto before the search form opens.
            txtcodigo.Text = ""
            txtcodigo.Enabled = True
            CarregaFormProcura("PRODUTO COMBO")
            ' Focus returns to the empty code box after the search form has been shown.
            txtcodigo.Select()


        Else

            ConsultaProduto()

        End If

    End Sub


End Class
