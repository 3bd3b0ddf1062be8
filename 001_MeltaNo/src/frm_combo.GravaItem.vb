' Validates the chosen product and quantity, then writes that item into the gw_combo_temp rows of
' the current combo. It creates a row if none exists and otherwise overwrites the existing one. On
' success it refreshes the subgroup list and clears the inputs for the next item. The button click
' is its only trigger here, and any exception goes to GravaErroGeral.
Imports MySql.Data.MySqlClient

Partial Public Class frm_combo
    Inherits DevExpress.XtraEditors.XtraForm

    Sub GravaItem()
        Try
            ' An empty description means no product has been looked up yet, so focus returns to
            ' the code field.
            If lbldescricao.Text = "" Then
                MsgBox("Selecione o produto!", vbCritical, "Cydarel")
                txtcodigo.Select()
                Exit Sub
            End If

            If Not IsNumeric(txtqtd.Text) Then
                txtqtd.Text = "1"
            End If

            ' Decimals are dropped, so "2.7" becomes 2 and "0.5" becomes 0, which the next check
            ' rejects.
            txtqtd.Text = Math.Truncate(CDec(txtqtd.Text))

            If txtqtd.Text <= 0 Then
                MsgBox("Informe a quantidade!", vbCritical, "Cydarel")
                Exit Sub
            End If

            Dim EstoquePendente As Double = 0
            Dim QtdLancamento As Double = 0
            ' The label text is converted implicitly, so non-numeric text throws and ends in the
            ' Catch block.
            EstoquePendente = lblpendente.Text
            QtdLancamento = txtqtd.Text
            ' For example, with 3 pending, a quantity of 5 is refused and the field is cleared.
            If QtdLancamento > EstoquePendente Then
                MsgBox("Quantidade superior ao permitido!", vbCritical, "Cydarel")
                txtqtd.Text = ""
                txtqtd.Select()
                Exit Sub
            End If

            Dim tbverifica As New DataTable
            ' A non-deleted row with the same combo and item code makes the write an update that
            ' replaces qtd_item, so a repeated item is overwritten rather than duplicated.
            tbverifica = RealizaConecaoMysqlDinamicaDataTable("select descricao from gw_combo_temp where excluido=0 and idcombo='" & MySqlHelper.EscapeString(If(IdProdutoCombo, "")) & "' and codigo_item='" & MySqlHelper.EscapeString(txtcodigo.Text) & "'", 1, TIMEOUT_sqls, True)
            Dim sql As String = ""
            If tbverifica.Rows.Count > 0 Then
                sql = "update gw_combo_temp set qtd_item='" & FormataMoedaMysql3Casas(txtqtd.Text) & "',obs='" & MySqlHelper.EscapeString(If(StrObsProdutoLancamento, "")) & "' where excluido=0 and idcombo='" & MySqlHelper.EscapeString(If(IdProdutoCombo, "")) & "' and codigo_item='" & MySqlHelper.EscapeString(txtcodigo.Text) & "'"
            Else
                sql = "insert into gw_combo_temp (idcombo,idloja,numero_caixa,codigo_operador,nome_operador,codigo_master,codigo_item,qtd_item,subgrupo,descricao,obs) values ('" & MySqlHelper.EscapeString(If(IdProdutoCombo, "")) & "','" & MySqlHelper.EscapeString(If(Idloja, "")) & "','" & MySqlHelper.EscapeString(If(NumeroCaixa, "")) & "','" & MySqlHelper.EscapeString(If(CodigoUsuarioAbertura, "")) & "','" & MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "','" & MySqlHelper.EscapeString(If(CodigoProdutoCombo, "")) & "','" & MySqlHelper.EscapeString(txtcodigo.Text) & "','" & FormataMoedaMysql3Casas(txtqtd.Text) & "','" & MySqlHelper.EscapeString(lblsubgrupo.Text) & "','" & MySqlHelper.EscapeString(lbldescricao.Text) & "','" & MySqlHelper.EscapeString(If(StrObsProdutoLancamento, "")) & "')"
            End If
            RealizaConecaoMysqlDinamicaDataTable(sql, 1, TIMEOUT_sqls, True)
            CarregaListaSubGrupo()
            ' The observation is reset so the next item does not inherit it.
            StrObsProdutoLancamento = ""
            txtqtd.Text = ""
            txtcodigo.Text = ""
            txtcodigo.Select()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        GravaItem()
    End Sub

End Class
