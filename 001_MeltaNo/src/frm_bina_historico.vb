''' <summary>
''' Shows the 50 most recent caller-ID records saved for the current cashier number (NumeroCaixa) in
''' a four-column grid, and lets the operator pick one to fill the delivery sales form. On load the
''' grid columns and fonts are set up, then CarregaListaChamadas copies the query rows into a local
''' DataTable that is bound to the grid. F2, Enter on the grid, a double-click or BarButtonItem1 all
''' call SelecionaTelefone, while Escape and BarButtonItem2 close the form through VoltarTela.
''' Selecting a row sets the shared DddPadraoDelivery and passes the phone number to
''' frm_vendas_delivery.
''' </summary>
Public Class frm_bina_historico

    Private Sub VoltarTela()
        Me.Enabled = True
        Me.Close()
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        VoltarTela()
    End Sub

    Private Sub frm_bina_historico_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' While the form is disabled, the F2 and Escape shortcuts are ignored.
        If Me.Enabled = False Then
            Exit Sub
        End If

        If e.KeyCode = Keys.F2 Then
            SelecionaTelefone()
        End If

        If e.KeyCode = Keys.Escape Then
            VoltarTela()
        End If

    End Sub

    Private Sub frm_bina_historico_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Try

            Me.Enabled = True

            ' These four captions are the same strings used as the DataTable column names in
            ' CarregaListaChamadas.
            CriaColunaGridGeral(grdViewBina, grdControlBina, True, "Ddd", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, False, 0.0!, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewBina, grdControlBina, False, "Telefone", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, False, 0.0!, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewBina, grdControlBina, False, "Nome Cliente", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, False, 0.0!, False, True, "", DevExpress.Data.SummaryItemType.Sum)
            CriaColunaGridGeral(grdViewBina, grdControlBina, False, "Data", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, False, 0.0!, False, True, "", DevExpress.Data.SummaryItemType.Sum)

            ' One size-10 font, in the grid's current row font family, is shared by the header
            ' panel and the rows.
            Dim Fonte As New System.Drawing.Font(grdViewBina.Appearance.Row.Font.Name, 10)
            grdViewBina.Appearance.HeaderPanel.Font = Fonte
            grdViewBina.Appearance.Row.Font = Fonte
            grdViewBina.OptionsView.ShowGroupPanel = False
            grdViewBina.BestFitColumns()

            CarregaListaChamadas()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    Private Sub CarregaListaChamadas()

        Try

            Dim dtDadosBina As New DataTable
            Dim dtRetorno As New DataTable

            ' Ddd and Telefone are Double columns, matching the numeric format given to their grid
            ' columns. The date is kept as a string.
            dtDadosBina.Columns.Add("Ddd", GetType(Double))
            dtDadosBina.Columns.Add("Telefone", GetType(Double))
            dtDadosBina.Columns.Add("Nome Cliente", GetType(String))
            dtDadosBina.Columns.Add("Data", GetType(String))

            ' Appending "" turns a Nothing cashier number into an empty string before it is
            ' escaped. "limit 0,50" means offset 0 and count 50, so the rows arrive newest first
            ' and at most 50 are returned.
            dtRetorno = RealizaConecaoMysqlDinamicaDataTable("select * from gw_bina_historico where numero_caixa='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(NumeroCaixa & "") & "' order by data_operacao desc limit 0,50", 1, 30, True)

            If dtRetorno.Rows.Count > 0 Then
                For x As Integer = 0 To dtRetorno.Rows.Count - 1
                    dtDadosBina.Rows.Add(dtRetorno.Rows(x)("ddd"), dtRetorno.Rows(x)("telefone"), dtRetorno.Rows(x)("nome_cliente"), dtRetorno.Rows(x)("data_operacao"))
                Next
            End If

            ' The table is bound even when the query returned no rows, so the grid then shows an
            ' empty list.
            grdControlBina.DataSource = dtDadosBina
            grdViewBina.BestFitColumns()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        SelecionaTelefone()
    End Sub

    Private Sub SelecionaTelefone()

        Try

            ' If the grid is empty or no row is focused, nothing happens and the form stays open.
            If grdViewBina.RowCount > 0 Then
                Dim drLinha As System.Data.DataRow = grdViewBina.GetFocusedDataRow()
                If IsNothing(drLinha) = False Then
                    ' The area code is assigned before the phone check below, so it changes even
                    ' when the delivery form's phone number is kept.
                    DddPadraoDelivery = drLinha("Ddd").ToString
                    Dim Telefone As String = drLinha("Telefone").ToString
                    Me.Close()

                    ' The phone is written only when the delivery phone box is not numeric, for
                    ' example when it is empty. An already typed number such as 5551234 is kept,
                    ' and ConsultaDadosCliente is not called.
                    If IsNumeric(My.Forms.frm_vendas_delivery.txttelefone.Text) = False Then
                        My.Forms.frm_vendas_delivery.txttelefone.Text = Telefone
                        My.Forms.frm_vendas_delivery.ConsultaDadosCliente()
                    End If

                End If
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    Private Sub grdControlBina_DoubleClick(sender As Object, e As System.EventArgs) Handles grdControlBina.DoubleClick
        SelecionaTelefone()
    End Sub

    Private Sub grdControlBina_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlBina.KeyDown
        ' Pressing Enter in the grid picks the focused row, the same as a double-click.
        If e.KeyCode = Keys.Enter Then
            SelecionaTelefone()
        End If
    End Sub

End Class
