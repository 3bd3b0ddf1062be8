' Builds a list of numbers in the DadosCartao table, shows it in a grid and saves it as one group
' in gw_cartaoagrupado. Numbers come from txtcartao, either typed or entered through the embedded
' mini keyboard. GravaCartao checks each number before adding it. ExcluirCartao removes a number,
' reached from the grid's button column or the Delete key. AgruparCartao, started by F5 or a bar
' button, needs at least two numbers, gets a group number, inserts one row per number and closes
' the form. Load must build the table's columns before CriaColunaCartao adds matching grid fields.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Public Class frm_agrupar

    ''' <summary>
    ''' Holds one row per listed number. Both columns get the same text, so the Excluir button cell
    ''' also carries the number that ExcluirCartao later reads from it.
    ''' </summary>
    Dim DadosCartao As New DataTable

    Private Sub VoltaTela()
        ' Enabled is restored before closing, because GravaCartao can leave the form disabled.
        Enabled = True
        Close()
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        VoltaTela()
    End Sub

    Private Sub frm_agrupar_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown


        ' Keys are ignored while the form is disabled during GravaCartao's checks.
        If Enabled = False Then Exit Sub

        If e.KeyCode = Keys.Escape Then

            VoltaTela()

        End If

        If e.KeyCode = Keys.F5 Then

            AgruparCartao()

        End If


    End Sub

    Private Sub frm_agrupar_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try

            Enabled = True

            ' Sets the shared FormTecladoVirtual value before the keyboard form is created and
            ' shown.
            FormTecladoVirtual = "AGRUPA CARTAO"

            Dim NovoTeclado As New frm_mini_teclado_geral()
            ' A Form can only be placed inside another control when TopLevel is False.
            NovoTeclado.TopLevel = False
            panteclado.Controls.Clear()
            panteclado.Controls.Add(NovoTeclado)
            NovoTeclado.Show()

            ' Resets the table so each load starts empty. The column order must match the Rows.Add
            ' call in GravaCartao.
            DadosCartao.Columns.Clear()
            DadosCartao.Rows.Clear()

            DadosCartao.Columns.Add("Excluir", GetType(String))
            DadosCartao.Columns.Add("Numero", GetType(Double))

            CriaColunaCartao()

            CarregaListagem()

            txtcartao.Text = ""
            txtcartao.Select()

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub

    Private Sub ExcluirCartao(NumeroCartao As String)
        Try

            ' Both sides are compared as integers, so typed "12" matches a stored 12.0. Only the
            ' first match is deleted, which is enough because GravaCartao refuses duplicates. Exit
            ' For also stops the loop right after the collection changes.
            If IsNumeric(NumeroCartao) And DadosCartao.Rows.Count > 0 Then

                If CDbl(NumeroCartao) > 0 Then

                    Dim Cont As Integer

                    For Cont = 0 To DadosCartao.Rows.Count - 1

                        If CInt(DadosCartao.Rows(Cont).Item("Numero")) = CInt(NumeroCartao) Then

                            DadosCartao.Rows(Cont).Delete()

                            Exit For

                        End If

                    Next

                    CarregaListagem()

                End If

            End If

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub

    Private Sub btnExcluirLandados_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        Try

            ' The sender is the button editor, whose text is the Excluir cell value, that is, the
            ' number itself. Any error here is ignored.
            ExcluirCartao(sender.text)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub CriaColunaCartao()
        Try

            Dim gv As DevExpress.XtraGrid.Views.Base.ColumnView = CType(grdControlCartao.MainView, DevExpress.XtraGrid.Views.Base.ColumnView)
            gv.Columns.Clear()

            Dim column As DevExpress.XtraGrid.Columns.GridColumn


            column = gv.Columns.AddField("Excluir")
            ' Setting VisibleIndex to the current column count appends the column, so Excluir
            ' shows first and Numero second.
            column.VisibleIndex = grdViewCartao.Columns.Count

            column.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom

            column.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False

            column.OptionsColumn.AllowMove = False

            Dim ArtBupcoCentro As New RepositoryItemButtonEdit
            ' Typing in the cell is disabled, so the cell only reacts to its button, which deletes
            ' that row's number.
            ArtBupcoCentro.Buttons(0).Kind = (DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)

            ArtBupcoCentro.TextEditStyle = TextEditStyles.DisableTextEditor

            AddHandler ArtBupcoCentro.ButtonClick, AddressOf btnExcluirLandados_ButtonClick
            column.ColumnEdit = ArtBupcoCentro


            ' The number column is read only, and filtering, sorting and moving are turned off.
            column = gv.Columns.AddField("Numero")
            column.VisibleIndex = grdViewCartao.Columns.Count

            Dim TipoformatoColuna As String = column.DisplayFormat.FormatType.ToString()

            column.OptionsColumn.AllowEdit = False
            column.OptionsFilter.AllowFilter = False
            column.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.False

            column.OptionsColumn.AllowMove = False

            ' Header and rows share one 14-point font in the row font's family.
            Dim Fonte As New Font(grdViewCartao.Appearance.Row.Font.Name, 14)
            grdViewCartao.Appearance.HeaderPanel.Font = Fonte
            grdViewCartao.Appearance.Row.Font = Fonte


            grdViewCartao.OptionsView.ShowFooter = False
            grdViewCartao.OptionsView.ShowGroupPanel = False


        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub

    Sub GravaCartao()
        Try

            ' Checks run in this order: numeric, positive, not already grouped, not already
            ' listed, not in a closed account. The first failure shows a message and stops.
            If IsNumeric(txtcartao.Text) = False Then

                MsgBox("Necessário informar o numero!", vbCritical, "Cydarel")

                txtcartao.Focus()

                Exit Sub

            End If

            If CDbl(txtcartao.Text) <= 0 Then

                MsgBox("Necessário informar o numero!", vbCritical, "Cydarel")

                txtcartao.Focus()

                Exit Sub

            End If

            ' The form stays disabled during the lookups. Each rejection below sets Enabled back
            ' before it returns.
            Enabled = False

            ' A non-empty result is treated as "this number already belongs to a group".
            Dim Agrupado = PreparaSqlCartaoAgrupado(txtcartao.Text, "")

            If Agrupado <> "" Then

                Enabled = True

                MsgBox("Este numero já esta agrupado,operação cancelada!", vbCritical, "Cydarel")

                txtcartao.Text = ""

                txtcartao.Focus()

                Exit Sub

            End If

            '' verifica se ja existe na tabela.
            If DadosCartao.Rows.Count > 0 Then

                Dim Cont As Integer

                For Cont = 0 To DadosCartao.Rows.Count - 1

                    ' Integer comparison, so "7" entered again matches the stored 7 and is
                    ' rejected.
                    If CInt(DadosCartao.Rows(Cont).Item("Numero")) = CInt(txtcartao.Text) Then

                        Enabled = True
                        MsgBox("Este numero já esta na lista!", vbCritical, "Cydarel")

                        txtcartao.Text = ""

                        txtcartao.Focus()

                        Exit Sub

                    End If

                Next

            End If
            '' verifica se ja existe na tabela.

            If VendasVerificaMesaCartaoFechado(txtcartao.Text, False) = True Then

                Enabled = True

                MsgBox("Este numero já foi solicitado a conta,operação cancelada!", vbCritical, "Cydarel")

                txtcartao.Text = ""

                txtcartao.Focus()

                Exit Sub


            End If

            ' The same text fills both columns. The Numero column converts it to Double.
            DadosCartao.Rows.Add(txtcartao.Text, txtcartao.Text)

            Enabled = True

            CarregaListagem()

            txtcartao.Text = ""

            txtcartao.Focus()

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub

    Private Sub CarregaListagem()
        Try

            ' Clearing the DataSource first makes the grid rebind and show the table's current
            ' rows.
            Me.grdControlCartao.DataSource = Nothing

            Me.grdControlCartao.DataSource = DadosCartao

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub

    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton1.Click
        GravaCartao()
    End Sub

    Private Sub txtcartao_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles txtcartao.EditValueChanged

        ' Clears the box when its content is not numeric, for example text set from outside the
        ' keyboard filter.
        If IsNumeric(txtcartao.Text) = False Then

            txtcartao.Text = ""

        End If

    End Sub

    Private Sub txtcartao_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtcartao.KeyDown

        If e.KeyCode = Keys.Enter Then
            GravaCartao()
        End If

    End Sub

    Private Sub txtcartao_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtcartao.KeyPress

        ' Replaces each typed character with the character SomenteNumeros returns.
        e.KeyChar = SomenteNumeros(e)

    End Sub

    Private Sub AgruparCartao()
        Try

            ' Counts rows in the grid view, not the table. Zero or one number is rejected because
            ' a group needs at least two.
            If Me.grdViewCartao.RowCount <= 1 Then

                MsgBox("Necessário lançar os numeros para agrupamento, mínimo de 2!", vbCritical, "Cydarel")

                txtcartao.Focus()

                Exit Sub

            End If

            Dim NumeroGrupo = GeraNumeroAgrupamento()

            ' Stops before any insert if no numeric group number was produced.
            If IsNumeric(NumeroGrupo) = False Then
                Enabled = True
                MsgBox("Não foi possível gerar o numero de Agrupamento,operação cancelada!", vbCritical, "Cydarel")
                Exit Sub
            End If

            Dim cont As Integer

            For cont = 0 To DadosCartao.Rows.Count - 1

                ' Each listed number gets its own insert, and all of them share NumeroGrupo. For
                ' example, numbers 5 and 9 under group 3 become the rows (3,5) and (3,9).
                Dim sqlins = "insert into gw_cartaoagrupado (numero,cartao) values ('" & NumeroGrupo & "','" & DadosCartao.Rows(cont).Item("Numero") & "')"

                RealizaConecaoMysqlDinamicaDataTable(sqlins, 1, 30, True)

            Next

            ' The form closes only after the loop has finished for every row.
            VoltaTela()

        Catch ex As Exception

            GravaErroGeral(Err.Number, Err.Description, ex)

        End Try
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick

        AgruparCartao()

    End Sub


    Private Sub grdControlCartao_Click(sender As System.Object, e As System.EventArgs) Handles grdControlCartao.Click

    End Sub


    Private Sub grdControlCartao_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlCartao.KeyDown

        ' Delete removes the focused row's number through the same ExcluirCartao path as the grid
        ' button.
        If e.KeyCode = Keys.Delete Then

            Try

                If Me.grdViewCartao.RowCount > 0 Then

                    Dim row As DataRow = Me.grdViewCartao.GetFocusedDataRow()

                    If Not IsNothing(row) Then

                        ExcluirCartao(row("Numero").ToString)

                    End If

                End If

            Catch ex As Exception

                GravaErroGeral(Err.Number, Err.Description, ex)

            End Try

        End If

    End Sub
End Class
