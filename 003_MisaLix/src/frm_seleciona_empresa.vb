''' <summary>
''' Lets the user pick a company for the logged-in operator's profile and the current store
''' configuration. On load it builds a two-column grid of code and description and fills it from the
''' database. A double-click or Enter on a row closes the form and copies the chosen code, and
''' usually the description, into text boxes on another form. The target form is chosen by the
''' shared FormSelecaoEmpresa value. Escape and the back button just close the form, and each
''' handler logs errors through GravaErroGeral instead of raising them.
''' </summary>
Public Class frm_seleciona_empresa

    Private Sub CarregaInformacoesGridEmpresa()
        Try

            grdControlEmpresa.DataSource = Nothing
            Dim DsEmpresa As New DataTable
            Dim DtConsulta As New DataTable

            ' These column names must match the grid columns created on load and the Linha.Item
            ' lookups in CarregaInformacaoEmpresa, or binding and selection break.
            DtConsulta.Columns.Add("Código", GetType(Double))
            DtConsulta.Columns.Add("Descrição", GetType(String))

            ' Each value is escaped before it is joined into the SQL, and Nothing becomes an empty
            ' string, so a missing profile or store matches only rows with empty values.
            DsEmpresa = RealizaConecaoMysqlDataTable("SELECT idloja, fantasia FROM gw_perfil_empresas WHERE perfil = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(PerfildoOperadorLogado, "")) & "' AND idloja_config = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(Idloja, "")) & "'")

            If DsEmpresa.Rows.Count > 0 Then
                For Contador As Integer = 0 To DsEmpresa.Rows.Count - 1
                    ' DataRow lookup by name is case-insensitive, so "Idloja" and "Fantasia" find
                    ' the lower-case query columns, and the id is converted into the Double
                    ' "Código" column.
                    DtConsulta.Rows.Add(DsEmpresa.Rows(Contador).Item("Idloja"), DsEmpresa.Rows(Contador).Item("Fantasia"))
                Next
            End If

            grdControlEmpresa.DataSource = DtConsulta

            DsEmpresa = Nothing

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub Voltar()
        Try

            Me.Close()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub CarregaInformacaoEmpresa()
        Try

            Dim Centro As Double
            Dim CentroDescricao As String
            Dim Linha As DataRow

            If grdViewEmpresa.RowCount < 0 Then Exit Sub

            Linha = grdViewEmpresa.GetFocusedDataRow()

            ' An empty grid or a grid with no focused row gives Nothing here, so nothing is copied
            ' and the form stays open.
            If IsNothing(Linha) Then Exit Sub

            ' The code goes through its string form and back into a Double, so an id of 12 later
            ' shows as "12" in the target text box.
            Centro = Linha.Item("Código").ToString
            CentroDescricao = Linha.Item("Descrição").ToString

            ' Each case closes this form first and then writes into the default instance of the
            ' caller, and only the budget case leaves out the description. A value matching no
            ' case copies nothing and leaves this form open.
            Select Case FormSelecaoEmpresa
                Case "ORCAMENTO TRANSFERENCIA"
                    Voltar()
                    frm_orcamento_transferencia.txtCodigoEmpresa.Text = Centro
                Case "TRANSFERENCIA EMPRESA SAIDA"
                    Voltar()
                    frm_transferencia_estoque.txtCodigoLojaSaida.Text = Centro
                    frm_transferencia_estoque.txtDescricaoLojaSaida.Text = CentroDescricao
                Case "TRANSFERENCIA EMPRESA ENTRADA"
                    Voltar()
                    frm_transferencia_estoque.txtCodigoLojaEntrada.Text = Centro
                    frm_transferencia_estoque.txtDescricaoLojaEntrada.Text = CentroDescricao
                Case "EMPRESA SOLICITACAO TRANSFERENCIA"
                    Voltar()
                    frm_solicitacao_transferencia_estoque.txtCodigoLoja.Text = Centro
                    frm_solicitacao_transferencia_estoque.txtLojaTransferencia.Text = CentroDescricao
            End Select

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub frm_seleciona_empresa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' Clearing first means a reload rebuilds the columns instead of adding duplicates
            ' beside the old ones.
            grdViewEmpresa.Columns.Clear()

            CriaColunaGridGeral(grdViewEmpresa, grdControlEmpresa, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewEmpresa, grdControlEmpresa, False, "Descrição", DevExpress.Utils.FormatType.Custom, False, False, "", False, True, True, True, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            grdViewEmpresa.BestFitColumns()
            grdViewEmpresa.OptionsView.RowAutoHeight = True
            grdViewEmpresa.OptionsView.ColumnAutoWidth = True
            ' This runs after the auto-width options so the code column ends up narrow and the
            ' description takes the remaining space.
            grdViewEmpresa.Columns(0).Width = 50

            ' The data is bound only after the columns exist, so the DataTable columns attach to
            ' the configured grid columns by their matching names.
            CarregaInformacoesGridEmpresa()

            grdControlEmpresa.Focus()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub grdControlEmpresa_DoubleClick(sender As Object, e As EventArgs) Handles grdControlEmpresa.DoubleClick
        CarregaInformacaoEmpresa()
    End Sub

    Private Sub grdControlEmpresa_KeyUp(sender As Object, e As KeyEventArgs) Handles grdControlEmpresa.KeyUp
        Try

            ' Enter on the grid confirms the focused row the same way a double-click does.
            If e.KeyCode = Keys.Enter Then CarregaInformacaoEmpresa()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Voltar()
    End Sub

    Private Sub frm_seleciona_empresa_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try

            ' Escape closes the form without passing any selection back to the caller.
            If e.KeyCode = Keys.Escape Then Voltar()

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
End Class
