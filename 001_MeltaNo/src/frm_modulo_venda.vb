' Lists the sales modes the company licence allows and lets the operator pick one by function key,
' double-click, Enter or a toolbar button. On load, CarregaModulosSistema reads the company
' variables, normalises the licence flags and binds a two-column DataTable holding only the
' permitted entries. If exactly one row results it is chosen automatically; if none, the program
' ends. Every selection path funnels into SelecaoModulo, which checks the label against the grid
' rows, adjusts the shared module flags, stores the choice in ModuloSelecionadoVendas and leaves
' through VoltaTela.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Public Class frm_modulo_venda

    ''' <summary>
    ''' Holds the label of the focused grid row; it is cleared on Load and updated by
    ''' FocusedRowChanged.
    ''' </summary>
    Private ModuloSelecionado As String
    ''' <summary>
    ''' Rebuilds the grid columns first, then the rows, so it can be called again without leaving
    ''' stale columns behind.
    ''' </summary>
    Private Sub CarregaModulosSistema()
        Try
            GridControl1.DataSource = Nothing
            Dim View As ColumnView = CType(GridControl1.MainView, ColumnView)
            View.Columns.Clear()
            Dim column As GridColumn
            ' The field names "id" and "Módulo" must match the DataTable columns added below,
            ' because the grid binds by name and SelecaoModulo reads "Módulo".
            column = View.Columns.AddField("id")
            column.VisibleIndex = GridView1.Columns.Count
            column.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
            column.OptionsColumn.AllowEdit = False
            column.OptionsFilter.AllowFilter = True
            column.Width = 0
            column.Visible = False

            column = View.Columns.AddField("Módulo")
            column.VisibleIndex = GridView1.Columns.Count
            column.DisplayFormat.FormatType.ToString()
            column.OptionsColumn.AllowEdit = False
            column.OptionsFilter.AllowFilter = True
            column.Width = 200


            ' Refreshes the shared licence variables before any of them is tested below.
            CarregaVariaveisEmpresa()

            ' A bilheteria licence switches every other module flag to "0", so only the BILHETERIA
            ' row can be added.
            If ModuloBilheteiro = "SIM" Then
                ModuloVendaGeral = "BILHETERIA"
                ModuloBalcaoLicenca = "0"
                ModuloCartaoLancamento = "0"
                ModuloCartao = "0"
                ModuloMesaLicencao = "0"
                ModuloDeliveryLicenca = "0"
                ModuloTerminalDeliveryLancamento = "0"
                ModuloMesaLancamento = "0"
                ModuloMesaLicencao = "0"
                ModuloCartao = "0"
                ModuloBalcaoLicenca = "0"
                ModuloDeliveryLicenca = "0"
            End If

            ' Turns "SIM" into "1" so the mesa test below treats both values alike.
            If ModuloMesaLicencao = "SIM" Then
                ModuloMesaLicencao = "1"
            End If

            Dim dt As New DataTable
            dt.Columns.Add("id", GetType(Double))
            dt.Columns.Add("Módulo", GetType(String))

            ' Each enabled mode adds a touch row, a keyboard row or both, depending on its
            ' Visualizar flags. The labels double as the keys that SelecaoModulo and the KeyDown
            ' handler match on.
            If ModuloMesaLancamento = "1" Or ModuloMesaLicencao = "1" Then
                If VisualizarMesaTouch Then
                    dt.Rows.Add(0, "MESA TOUCH(F1)")
                End If
                If VisualizarMesaTeclado Then
                    dt.Rows.Add(0, "MESA TECLADO(F2)")
                End If
            End If

            If ModuloCartao = "1" Or ModuloCartaoLancamento = "1" Then ' Modulo Cartao habilidado
                If VisualizarCartaoTouch Then
                    dt.Rows.Add(1, "CARTAO TOUCH(F3)")
                End If
                If VisualizarCartaoTeclado Then
                    dt.Rows.Add(1, "CARTAO TECLADO(F4)")
                End If
            End If

            ' Runs after the cartão rows so that "NAO" and "0" both count as disabled for the
            ' balcão test. For example, ModuloCartao = "NAO" with ModuloBalcaoLicenca = "1" still
            ' shows the balcão rows.
            If ModuloCartao = "NAO" Then
                ModuloCartao = "0"
            End If


            If ModuloBalcaoLicenca = "1" And ModuloCartao = "0" Then ' Modulo Venda Balcao: Cartao deve estar desabilitado para aparecer a opção Balcao
                If VisualizarBalcaoTouch Then
                    dt.Rows.Add(1, "BALCAO TOUCH(F5)")
                End If
                If VisualizarBalcaoTeclado Then
                    dt.Rows.Add(1, "BALCAO TECLADO(F6)")
                End If
            End If

            ' Delivery is offered when either flag holds "1" or "SIM".
            If ModuloDeliveryLicenca = "1" Or ModuloDeliveryLicenca = "SIM" Or ModuloTerminalDeliveryLancamento = "1" Or ModuloTerminalDeliveryLancamento = "SIM" Then
                dt.Rows.Add(1, "DELIVERY(F7)")
            End If

            If ModuloBilheteiro = "SIM" Then
                dt.Rows.Add(1, "BILHETERIA(F8)")
            End If


            ' Bound only after all rows are added, so RowCount below reflects the final list.
            GridControl1.DataSource = dt

            Dim font As Font
            'Cria o tipo de fonte da tabela
            font = New Font("Courier New", 20)
            GridView1.OptionsView.ShowGroupPanel = False
            'Estabelece o tipo de fonte
            SetGridFont(GridView1, font)
            'Atulasiza a Tabela
            GridView1.BestFitColumns()

            ' With no permitted module, the application terminates outright through End rather
            ' than just closing the form.
            If GridView1.RowCount <= 0 Then
                MsgBox("Necessário habilitar pelo menos 1 módulo para seleção!", vbCritical, "Cydarel")
                End
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Assigns the same font to every appearance object of the view, which enlarges headers and
    ''' cells alike.
    ''' </summary>
    Sub SetGridFont(ByVal view As GridView, ByVal font As Font)
        Try
            For Each a As DevExpress.Utils.AppearanceObject In view.Appearance
                a.Font = font
            Next a
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each function key maps to the same label as its grid row. SelecaoModulo still checks that
    ''' label against the rows, so a key whose row was not added does nothing.
    ''' </summary>
    Private Sub frm_modulo_venda_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            VoltaTela()
        End If


        If ModuloMesaLancamento = "1" Or ModuloMesaLicencao = "1" Then
            If e.KeyCode = Keys.F1 Then
                SelecaoModulo("MESA TOUCH(F1)")
            End If

            If e.KeyCode = Keys.F2 Then
                SelecaoModulo("MESA TECLADO(F2)")
            End If
        End If

        If ModuloCartao = "1" Or ModuloCartaoLancamento = "1" Then
            If e.KeyCode = Keys.F3 Then
                SelecaoModulo("CARTAO TOUCH(F3)")
            End If

            If e.KeyCode = Keys.F4 Then
                SelecaoModulo("CARTAO TECLADO(F4)")
            End If
        End If

        If ModuloBalcaoLicenca = "1" Then
            If e.KeyCode = Keys.F5 Then
                SelecaoModulo("BALCAO TOUCH(F5)")
            End If

            If e.KeyCode = Keys.F6 Then
                SelecaoModulo("BALCAO TECLADO(F6)")
            End If
        End If

        If ModuloDeliveryLicenca = "1" Or ModuloDeliveryLicenca = "SIM" Or ModuloTerminalDeliveryLancamento = "1" Or ModuloTerminalDeliveryLancamento = "SIM" Then
            If e.KeyCode = Keys.F7 Then
                SelecaoModulo("DELIVERY(F7)")
            End If
        End If

        If ModuloBilheteiro = "SIM" Then
            If e.KeyCode = Keys.F8 Then
                SelecaoModulo("BILHETERIA(F8)")
            End If
        End If

    End Sub

    ''' <summary>
    ''' Resets the selection, builds the list, then auto-selects when there is only one choice.
    ''' </summary>
    Private Sub frm_modulo_venda_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Enabled = True
        ModuloSelecionado = ""

        Dim versao As System.Version = My.Application.Info.Version
        lblversao.Caption = NomeVersaoGw
        versao = Nothing

        CarregaModulosSistema()

        GridControl1.Focus()

        If GridView1.RowCount = 1 Then
            ' An empty argument makes SelecaoModulo use the focused row, which is the only row
            ' here.
            SelecaoModulo("")
        End If

        ' Appends the version name to the form title.
        Me.Text = Me.Text & " " & NomeVersaoGw

    End Sub

    ''' <summary>
    ''' When the form was opened from system startup, leaving without a choice ends the program;
    ''' otherwise the form just closes.
    ''' </summary>
    Private Sub VoltaTela()
        If FormPrincipalVendas = "ABERTURA SISTEMA" Then
            End
        Else
            Me.Enabled = True
            Me.Close()
        End If
    End Sub

    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        VoltaTela()
    End Sub

    ''' <summary>
    ''' Item(1) is the "Módulo" column, so ModuloSelecionado tracks the focused label as the user
    ''' moves through the grid.
    ''' </summary>
    Private Sub GridView1_FocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        Dim dataRow As DataRow
        Try
            If GridView1.RowCount > 0 Then
                With GridView1
                    dataRow = .GetDataRow(.FocusedRowHandle)
                    ModuloSelecionado = dataRow.Item(1)
                End With
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Accepts a row label, or an empty string meaning the focused row, and applies it as the
    ''' active sales mode.
    ''' </summary>
    Private Sub SelecaoModulo(ByVal TeclaDigitada As String)
        Try

            ' Cleared first so the VoltaTela call at the end closes the form instead of ending the
            ' program.
            FormPrincipalVendas = ""

            If TeclaDigitada = "" Then
                Dim dr As DataRow = GridView1.GetFocusedDataRow()
                If Not IsNothing(dr) Then
                    TeclaDigitada = dr("Módulo").ToString
                End If
            End If


            Dim TeclasValidas As Boolean
            TeclasValidas = False
            ' Scans the bound rows; a label not present in the grid exits silently without storing
            ' a selection.
            For x = 0 To GridView1.RowCount - 1 Step 1
                If GridView1.GetRowCellValue(x, "Módulo").ToString = TeclaDigitada Then
                    TeclasValidas = True
                    Exit For
                End If
            Next

            If TeclasValidas = False Then
                Exit Sub
            End If

            ' Choosing mesa or cartão disables the competing licence flags. TelasDesabilitarCodigo
            ' is "1" for the touch variants and "0" for the keyboard, delivery and bilheteria
            ' variants.
            Select Case TeclaDigitada

                Case "MESA TOUCH(F1)"
                    ModuloCartao = "0"
                    ModuloBalcaoLicenca = "0"
                    TelasDesabilitarCodigo = "1"
                Case "MESA TECLADO(F2)"
                    ModuloCartao = "0"
                    ModuloBalcaoLicenca = "0"
                    TelasDesabilitarCodigo = "0"
                Case "CARTAO TOUCH(F3)"
                    ModuloMesaLicencao = "0"
                    ModuloBalcaoLicenca = "0"
                    TelasDesabilitarCodigo = "1"
                Case "CARTAO TECLADO(F4)"
                    ModuloMesaLicencao = "0"
                    ModuloBalcaoLicenca = "0"
                    TelasDesabilitarCodigo = "0"
                Case "BALCAO TOUCH(F5)"
                    TelasDesabilitarCodigo = "1"
                Case "BALCAO TECLADO(F6)"
                    TelasDesabilitarCodigo = "0"
                Case "DELIVERY(F7)"
                    ModuloVendaGeral = "DELIVERY"
                    TelasDesabilitarCodigo = "0"
                Case "BILHETERIA(F8)"
                    ModuloVendaGeral = "BILHETERIA"
                    TelasDesabilitarCodigo = "0"
            End Select

            ' The selected label is left in the shared variable for the caller to read after the
            ' form closes.
            ModuloSelecionadoVendas = TeclaDigitada
            VoltaTela()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Double-clicking selects the focused row, but only when the grid is not empty.
    ''' </summary>
    Private Sub GridControl1_DoubleClick(sender As Object, e As System.EventArgs) Handles GridControl1.DoubleClick
        Try
            If GridView1.RowCount > 0 Then
                SelecaoModulo("")
            End If

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Private Sub CarregaModuloSelecionado()
        Try
            Select Case ModuloSelecionado
                Case "DELIVERY(F7)"
                    ModuloVendaGeral = "DELIVERY"
                Case "ATENDIMENTO(F2)"
                    ModuloVendaGeral = "BALCAO"
                    Me.Close()
                    Me.Dispose()
                    frm_checagemecf.ShowDialog()
                    Exit Sub
            End Select
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Enter moves focus to the view and then confirms the focused row.
    ''' </summary>
    Private Sub GridControl1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridControl1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If GridView1.RowCount > 0 Then
                GridView1.Focus()
                SelecaoModulo("")
            End If
        End If
    End Sub

    ''' <summary>
    ''' The toolbar confirm button follows the same focused-row path as Enter and double-click.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        If GridView1.RowCount > 0 Then
            SelecaoModulo("")
        End If
    End Sub


    Private Sub GridControl1_Click(sender As System.Object, e As System.EventArgs) Handles GridControl1.Click

    End Sub
End Class
