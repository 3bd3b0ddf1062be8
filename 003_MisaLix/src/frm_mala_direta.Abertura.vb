' Sets up the direct-mail form when it loads and lets the user move through client data in blocks
' of 5000 rows using the grid's embedded navigator. The load handler fills the filter combos with
' fixed items and defaults, adds two custom navigator buttons, hides several groups, tabs and
' buttons, then builds the checkable companies grid and fills it. The navigator handler updates
' the shared counters ContadorInicioBd, ContadorFinalBd and PaginaDadosAtual before reloading
' through CarregaTodosClientesGeral. Closing goes through VoltaTela.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors.Controls
Imports MisaLix.MdlFuncoesGerais

Partial Public Class frm_mala_direta
    Inherits DevExpress.XtraEditors.XtraForm

    '----------------------------------------------------PAGINAÇÂO WEB--------------------------------------------------------------------
    Private Sub frm_mala_direta_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        cbosetorcadastroetiqueta.Properties.Items.Add("PRODUTOS")
        cbosetorcadastroetiqueta.Properties.Items.Add("CLIENTES")
        cbosetorcadastroetiqueta.Properties.Items.Add("FORNECEDORES")
        cbosetorcadastroetiqueta.Properties.Items.Add("FUNCIONARIOS")
        cbosetorcadastroetiqueta.Properties.Items.Add("EMPRESA")

        cbosetorcadastroetiqueta.Text = "CLIENTES"

        CarregaModelosEtiqueta()

        GridControl1.UseEmbeddedNavigator = True
        ' The handler is attached here rather than with Handles, and it receives clicks from the
        ' built-in navigator buttons too; it only reacts to the two custom tags.
        AddHandler GridControl1.EmbeddedNavigator.ButtonClick, AddressOf gridControl1_EmbeddedNavigator_ButtonClick
        ' The ImageIndex values 0 and 1 set below refer to this collection, so it must hold at
        ' least two images.
        GridControl1.EmbeddedNavigator.Buttons.ImageList = ImageCollection1
        ' Add custom buttons
        Dim customButton As DevExpress.XtraEditors.NavigatorCustomButton = GridControl1.EmbeddedNavigator.Buttons.CustomButtons.Add
        ' The Tag text is the key the click handler compares against; renaming it here without
        ' changing the handler stops paging.
        customButton.Tag = "Anterior"
        customButton.Hint = "Pagína Anterior de Dados"
        customButton.ImageIndex = 0
        customButton = GridControl1.EmbeddedNavigator.Buttons.CustomButtons.Add
        customButton.Tag = "Próxima"
        customButton.Hint = "Próxima Pagína de Dados"
        customButton.ImageIndex = 1
        cbopessoa.Properties.Items.Add("FISICA")
        cbopessoa.Properties.Items.Add("JURIDICA")
        cbopessoa.Properties.Items.Add("AMBOS")
        cbopessoa.Text = "AMBOS"

        cbosexo.Properties.Items.Add("HOMEM")
        cbosexo.Properties.Items.Add("MULHER")
        cbosexo.Properties.Items.Add("AMBOS")
        cbosexo.Text = "AMBOS"

        ' Comparison operators offered for the age filter, with ">=" selected by default.
        cbooperadoridade.Properties.Items.Add("=")
        cbooperadoridade.Properties.Items.Add("<=")
        cbooperadoridade.Properties.Items.Add(">=")
        cbooperadoridade.Properties.Items.Add("<")
        cbooperadoridade.Properties.Items.Add(">")
        cbooperadoridade.Properties.Items.Add("<>")
        cbooperadoridade.Text = ">="

        cbooperador.Properties.Items.Add("ANO")
        cbooperador.Properties.Items.Add("MÊS")
        cbooperador.Properties.Items.Add("DIA")
        cbooperador.Properties.Items.Add("DIA/MÊS")
        cbooperador.Text = "MêS"

        ' The mask "00" limits the month value to two digits.
        txtvalormes.Mask = "00"
        txtvalormes.TextAlign = HorizontalAlignment.Right

        cmbclientessistema.Properties.Items.Add("GW")
        cmbclientessistema.Properties.Items.Add("MS")
        cmbclientessistema.Properties.Items.Add("TODOS")
        cmbclientessistema.Text = "TODOS"

        cbosetor.Properties.Items.Add("CLIENTES")
        cbosetor.Properties.Items.Add("FUNCIONARIOS")
        cbosetor.Properties.Items.Add("FORNECEDORES")
        cbosetor.Text = "CLIENTES"


        If IntegracaoSistemaGw = "0" Then
            NavBarGroup1.Visible = False
            chkativosistema.Visible = False
            cmbclientessistema.Visible = False
        End If

        NavBarGroup1.Visible = False
        chkativosistema.Visible = False
        cmbclientessistema.Visible = False

        CarregaModeloNovaCampanha()
        cmbPeriodo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbDiaSemana.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cmbSemana.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        BarButtonItem16.Enabled = False
        BarButtonItem11.Enabled = False
        BarButtonItem17.Enabled = False
        BarButtonItem18.Enabled = False
        BarButtonItem19.Enabled = False

        lblData.Visible = False
        txtData.Visible = False

        buscaConfigProvedorCliente()
        Dim valor As Double = 0
        ' Formatting with N0 shows the zero balance without decimals, before the field is hidden
        ' below.
        txtSaldoEnvio.Text = valor.ToString("N0")

        txtSaldoEnvio.Visible = False
        lblSalvoEnvio.Visible = False
        btnComprar.Visible = False
        txtAtaSaldo.Visible = False

        ' The sender name defaults to the NomeFantasia value.
        txtNomeRemetente.Text = NomeFantasia

        NavBarGroup6.Visible = False
        XtraTabPage6.PageVisible = False
        XtraTabPage3.PageVisible = False
        XtraTabPage4.PageVisible = False
        XtraTabPage5.PageVisible = False
        XtraTabPage2.PageVisible = False
        prgbar.Links(0).Visible = False

        CarregaCombo()


        ' Resets the label-registration state so printing starts at the first label with a
        ' quantity of one.
        FormCadastraEtiqueta = ""
        txtComecarEtiqueta.Text = 1
        txtQuantidadeEtiqueta.Text = 1

        ' Checar is created first so it becomes the leftmost column of the companies grid.
        CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, False, "Checar", DevExpress.Utils.FormatType.Numeric, True, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
        Dim repItemChk1 As New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        ' Checked and unchecked map to the strings "1" and "0", so cell values in this column are
        ' strings, and an empty string shows as grayed.
        repItemChk1.ValueChecked = "1"
        repItemChk1.ValueUnchecked = "0"
        repItemChk1.ValueGrayed = ""
        ' The editor can only be assigned after CriaColunaGridGeral has created the column,
        ' because the lookup by name needs it to exist.
        grdViewEmpresas.Columns("Checar").ColumnEdit = repItemChk1

        CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, False, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
        CriaColunaGridGeral(grdViewEmpresas, grdControlEmpresas, False, "Fantasia", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
        ' Companies are loaded only after all three columns exist.
        CarregaEmpresas()
    End Sub

    Private Sub gridControl1_EmbeddedNavigator_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.NavigatorButtonClickEventArgs)
        ' String.Equals on the literal returns False when the tag is Nothing, as with the built-in
        ' buttons, so no exception is raised.
        If "Próxima".Equals(e.Button.Tag) Then
            If Not GridControl1.FocusedView Is Nothing Then
                GridControl1.FocusedView.CopyToClipboard()
                ' Advances only when TotalClientes is at least 5000; for example, a start of 0
                ' with 12000 clients becomes 5000 and the page goes from 1 to 2. Otherwise the
                ' start offset is unchanged and no reload happens.
                If TotalClientes >= 5000 Then
                    ContadorInicioBd = ContadorInicioBd + 5000
                    PaginaDadosAtual = PaginaDadosAtual + 1
                Else
                    ContadorInicioBd = ContadorInicioBd
                End If

                If ContadorInicioBd <= 0 Then
                    ContadorInicioBd = 0
                End If
                ' The block size is 5000 on every move, in both directions.
                ContadorFinalBd = 5000
                If TotalClientes >= 5000 Then
                    CarregaTodosClientesGeral()
                End If
                ' Marks the click as processed so the navigator runs no default action for this
                ' button.
                e.Handled = True
            End If
        End If

        If "Anterior".Equals(e.Button.Tag) Then
            If Not GridControl1.FocusedView Is Nothing Then
                GridControl1.FocusedView.CopyToClipboard()
                ' Going back from a start of 5000 gives 0 and page 1, then reloads; going back
                ' from 0 gives -5000, which the check below sets back to 0 and page 1, with no
                ' reload.
                ContadorInicioBd = ContadorInicioBd - 5000
                ContadorFinalBd = 5000
                PaginaDadosAtual = PaginaDadosAtual - 1
                If PaginaDadosAtual <= 0 Then
                    PaginaDadosAtual = 1
                End If
                If ContadorInicioBd < 0 Then
                    ContadorInicioBd = 0
                    PaginaDadosAtual = 1
                Else
                    If TotalClientes >= 5000 Then
                        CarregaTodosClientesGeral()
                    End If
                End If


                e.Handled = True
            End If
        End If
    End Sub
    '---------------------------------------------------------------------------------------------------------------------------------------
    Private Sub VoltaTela()
        ' Closing the form is the only action here; BarButtonItem1 reaches it through this method.
        Me.Close()
    End Sub

    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        VoltaTela()
    End Sub

End Class
