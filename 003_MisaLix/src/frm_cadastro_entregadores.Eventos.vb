Partial Public Class frm_cadastro_entregadores
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frm_cadastro_entregadores_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try


            Me.grdViewContatosEntregadores.Columns.Clear()
            Me.grdViewEntregadores.Columns.Clear()
            ' grid contatos
            CriaColunaGridGeral(grdViewContatosEntregadores, grdControlContatosEntregadores, True, "id", DevExpress.Utils.FormatType.Numeric, False, False, "", False, False, True, False, "", True, 0, False, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewContatosEntregadores, grdControlContatosEntregadores, False, "Nome", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewContatosEntregadores, grdControlContatosEntregadores, False, "Cargo Empresa", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewContatosEntregadores, grdControlContatosEntregadores, False, "Ddd", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewContatosEntregadores, grdControlContatosEntregadores, False, "Telefone", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewContatosEntregadores, grdControlContatosEntregadores, False, "Ramal", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewContatosEntregadores, grdControlContatosEntregadores, False, "Email", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' coloco uma investida para poder editar a mensagem
            Dim TextEditMemoEmailEntregador As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
            Me.grdViewContatosEntregadores.Columns("Email").ColumnEdit = TextEditMemoEmailEntregador
            CriaColunaGridGeral(grdViewContatosEntregadores, grdControlContatosEntregadores, False, "Rede Social", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' coloco uma investida para poder editar a rede social
            Dim TextEditMemoRedeSocialEntregador As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
            Me.grdViewContatosEntregadores.Columns("Rede Social").ColumnEdit = TextEditMemoRedeSocialEntregador
            CriaColunaGridGeral(grdViewContatosEntregadores, grdControlContatosEntregadores, False, "Excluir", DevExpress.Utils.FormatType.Numeric, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' investida para o excluir
            Dim btnExcluirContato As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
            btnExcluirContato.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis
            btnExcluirContato.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
            AddHandler btnExcluirContato.ButtonClick, AddressOf btnExcluirContato_ButtonClick
            Me.grdViewContatosEntregadores.Columns("Excluir").ColumnEdit = btnExcluirContato
            Me.grdViewContatosEntregadores.Columns("Excluir").VisibleIndex = 0
            Me.grdViewContatosEntregadores.Columns("Excluir").Width = 20
            ' final da investida

            Me.grdViewContatosEntregadores.OptionsView.RowAutoHeight = True
            Me.grdViewContatosEntregadores.OptionsView.ColumnAutoWidth = False
            Me.grdViewContatosEntregadores.BestFitColumns()
            ' grid entregadores
            CriaColunaGridGeral(grdViewEntregadores, grdControlEntregadores, False, "Código", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewEntregadores, grdControlEntregadores, False, "Nome", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewEntregadores, grdControlEntregadores, False, "Sobrenome", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewEntregadores, grdControlEntregadores, False, "Rg", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewEntregadores, grdControlEntregadores, False, "CPF", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewEntregadores, grdControlEntregadores, False, "CNH", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewEntregadores, grdControlEntregadores, False, "Observação", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)

            ' textEditObservacao
            Dim TextEditObservacao As New DevExpress.XtraEditors.Repository.RepositoryItemMemoEdit
            Me.grdViewEntregadores.Columns("Observação").ColumnEdit = TextEditObservacao
            ' fim textedit observaçao 
            CriaColunaGridGeral(grdViewEntregadores, grdControlEntregadores, False, "Cep", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewEntregadores, grdControlEntregadores, False, "Endereço", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewEntregadores, grdControlEntregadores, False, "N", DevExpress.Utils.FormatType.Numeric, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewEntregadores, grdControlEntregadores, False, "Complemento", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewEntregadores, grdControlEntregadores, False, "Bairro", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewEntregadores, grdControlEntregadores, False, "Cidade", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewEntregadores, grdControlEntregadores, False, "Estado", DevExpress.Utils.FormatType.None, False, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            CriaColunaGridGeral(grdViewEntregadores, grdControlEntregadores, False, "Excluir", DevExpress.Utils.FormatType.Numeric, True, False, "", False, True, True, False, "", True, 0, True, False, False, False, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "", DevExpress.Data.SummaryItemType.Sum, False)
            ' investida para o excluir
            Dim btnExcluirEntregador As New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
            btnExcluirEntregador.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis
            btnExcluirEntregador.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
            AddHandler btnExcluirEntregador.ButtonClick, AddressOf btnExcluirEntrergador_ButtonClick
            Me.grdViewEntregadores.Columns("Excluir").ColumnEdit = btnExcluirEntregador
            Me.grdViewEntregadores.Columns("Excluir").VisibleIndex = 0
            Me.grdViewEntregadores.Columns("Excluir").Width = 20
            ' final da investida

            Me.grdViewEntregadores.OptionsView.RowAutoHeight = True
            Me.grdViewEntregadores.OptionsView.ColumnAutoWidth = False
            Me.grdViewEntregadores.OptionsView.ShowAutoFilterRow = True
            Me.grdViewEntregadores.BestFitColumns()

            LimpaTela(True)
            CarregaCombos()

            CarregarGridEntregadores()
            Me.txtCodigoEntregador.Focus()
            Me.txtCodigoEntregador.Focus()
            Me.lblEmpresa.Caption = NomeFantasia
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub

    Private Sub btnNovo_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovo.ItemClick
        Novo()
    End Sub

    Private Sub btnGravar_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGravar.ItemClick
        Gravar(False)
    End Sub

    Private Sub btnExcluir_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExcluir.ItemClick
        Excluir()
    End Sub

    Private Sub CriaSenhaEntregador()
        Dim Sennha As String
        Dim SenhaRepetida As String


        Try
            If Not IsNumeric(Me.txtCodigoEntregador.Text) Then
                MsgBox("Favor Informar o Código do Entregador,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Me.txtCodigoEntregador.Focus()
                Exit Sub
            End If
            Sql = "select * from gw_entregadores where codigo = " & Me.txtCodigoEntregador.Text & _
                     " and idloja ='" & Idloja & "' and excluido=0"
            RealizaConecaoMysql(Sql)
            If RsTabela.HasRows = True Then
                Sennha = InputBox("Informe a senha Somente Numeros!", "Gw")
                If Sennha <> "" Then
                    If Not IsNumeric(Sennha) Then
                        RsTabela.Close()
                        MsgBox("Somente numeros,operação cancelada!", vbCritical, "Gw")
                        Exit Sub
                    Else
                        SenhaRepetida = InputBox("Confirme a senha digitada!", "Gw")
                        If SenhaRepetida = "" Then
                            RsTabela.Close()
                            Exit Sub
                        ElseIf Sennha <> SenhaRepetida Then
                            RsTabela.Close()
                            MsgBox("Senhas diferentes,operação cancelada!", vbCritical, "Gw")
                            Exit Sub

                        End If
                        ConsultaMysqlParametros("update gw_entregadores set senha = @p0 where codigo = @p1 and idLoja = @p2 and excluido = 0", Sennha, Me.txtCodigoEntregador.Text, Idloja)
                        MsgBox("Senha criada com sucesso", MsgBoxStyle.Information, "Gw")
                    End If
                End If

            End If
            RsTabela.Close()

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub


    Private Sub btnSenha_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSenha.ItemClick
        CriaSenhaEntregador()
    End Sub

    Private Sub btnImprimir_ItemClick(ByVal sender As System.Object, _
                                      ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
                                      Handles btnImprimir.ItemClick
        Dim titulo As String

        Try
            If Me.grdViewEntregadores.RowCount > 0 Then
                Me.grdViewEntregadores.OptionsPrint.ExpandAllGroups = True
                Me.grdViewEntregadores.Columns("Excluir").Visible = False
                Me.grdViewEntregadores.OptionsPrint.PrintDetails = True
                Me.grdViewEntregadores.OptionsPrint.UsePrintStyles = True
                Me.grdViewEntregadores.AppearancePrint.GroupFooter.BackColor = Color.White
                Me.grdViewEntregadores.AppearancePrint.GroupFooter.Font = New System.Drawing.Font(Me.grdViewContatosEntregadores.AppearancePrint.GroupFooter.Font, System.Drawing.FontStyle.Bold)
                Me.grdViewEntregadores.AppearancePrint.FooterPanel.Font = New System.Drawing.Font(Me.grdViewContatosEntregadores.AppearancePrint.FooterPanel.Font, System.Drawing.FontStyle.Bold)
                Me.grdViewEntregadores.AppearancePrint.FooterPanel.BackColor = Color.White
                titulo = "Cadastro de Entregadores"

                MdlFuncoesGerais.FormataImpressaoRelatorio(Me.grdControlEntregadores, titulo, "Data Impressão:" & Date.Now,
                                                               True, "", Nothing, Nothing, Nothing, False, 100, 40, 20, 20)
                Me.grdViewEntregadores.Columns("Excluir").Visible = True
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try

    End Sub

    Private Sub btnSair_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSair.ItemClick
        Voltar()
    End Sub

    Private Sub btnAdicionarContato_Click(sender As System.Object, e As System.EventArgs) Handles btnAdicionarContato.Click
        Try
            If Not IsNumeric(Me.txtCodigoEntregador.Text) Then
                MsgBox("Favor Informar o Codigo do Entregador. Operação cancelada.", MsgBoxStyle.Information, "Gw")
                Exit Sub
            End If
            If Me.txtCodigoEntregador.Text = "" Then
                MsgBox("Favor Informar o Codigo do Entregador. Operação cancelada.", MsgBoxStyle.Information, "Gw")
                Exit Sub

            End If
            Me.Gravar(True)
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub

    Private Sub btnImprimirContato_Click(sender As System.Object, e As System.EventArgs) Handles btnImprimirContato.Click
        Dim titulo As String

        ' imprimir tabela contatos
        Try
            If Me.grdViewContatosEntregadores.RowCount > 0 Then
                Me.grdViewContatosEntregadores.OptionsPrint.ExpandAllGroups = False
                Me.grdViewContatosEntregadores.Columns("Excluir").Visible = False
                Me.grdViewContatosEntregadores.OptionsPrint.PrintDetails = True
                Me.grdViewContatosEntregadores.OptionsPrint.UsePrintStyles = True
                Me.grdViewContatosEntregadores.AppearancePrint.GroupFooter.BackColor = Color.White
                Me.grdViewContatosEntregadores.AppearancePrint.GroupFooter.Font = New System.Drawing.Font(Me.grdViewContatosEntregadores.AppearancePrint.GroupFooter.Font, System.Drawing.FontStyle.Bold)
                Me.grdViewContatosEntregadores.AppearancePrint.FooterPanel.Font = New System.Drawing.Font(Me.grdViewContatosEntregadores.AppearancePrint.FooterPanel.Font, System.Drawing.FontStyle.Bold)
                Me.grdViewContatosEntregadores.AppearancePrint.FooterPanel.BackColor = Color.White
                titulo = "Contatos do Entregador"
                MdlFuncoesGerais.FormataImpressaoRelatorio(Me.grdControlContatosEntregadores, titulo, "Data Impressão:" & Date.Now,
                                                           True, "", Me.grdViewEntregadores, Nothing, Nothing, False, 100, 40, 0, 0)
                Me.grdViewContatosEntregadores.Columns("Excluir").Visible = True
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try

    End Sub

    Private Sub txtCodigoEntregador_EditValueChanged(sender As System.Object, e As System.EventArgs) _
    Handles txtCodigoEntregador.EditValueChanged
        Try
            If Not IsNumeric(Me.txtCodigoEntregador.Text) Then
                Me.txtCodigoEntregador.Text = ""
            End If
            Me.LimpaTela(True)
            If Me.txtCodigoEntregador.Text <> "" Then
                Me.CarregaEntregadores(Me.txtCodigoEntregador.Text)
                Me.CarregaContatosEntregadores(Me.txtCodigoEntregador.Text)
            End If

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub


    Private Sub frm_cadastro_entregadores_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If (e.KeyValue = Keys.F3) Then
                Me.Novo()
            ElseIf e.KeyValue = Keys.F5 Then
                Me.Gravar(False)
            ElseIf e.KeyValue = Keys.Escape Then
                Me.Voltar()
            ElseIf e.KeyValue = Keys.F8 Then
                Me.Excluir()
            End If


        Catch ex As Exception
            MdErroGeral.GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub

    Private Sub grdEntregadores_Click(sender As Object, e As System.EventArgs) Handles grdControlEntregadores.Click
        Me.CarregaInformacoesCliente()
    End Sub

    Private Sub grdEntregadores_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles grdControlEntregadores.KeyUp
        Me.CarregaInformacoesCliente()
    End Sub

    Private Sub grdContatosEntregadores_Click(sender As Object, e As System.EventArgs) Handles grdControlContatosEntregadores.Click
        Me.CarregaInformacoesContato()
    End Sub

    Private Sub grdContatosEntregadores_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) _
    Handles grdControlContatosEntregadores.KeyUp
        Me.CarregaInformacoesContato()
    End Sub

    Private Sub txtCodigoEntregador_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtCodigoEntregador.KeyPress
        Try
            e.KeyChar = CChar(MdlFuncoesGerais.SomenteNumeros(e))
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtCPFEntregador_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtCPFEntregador.KeyPress
        Try
            e.KeyChar = CChar(MdlFuncoesGerais.SomenteNumeros(e))
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtRGEntregador_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtRGEntregador.KeyPress
        Try
            e.KeyChar = CChar(MdlFuncoesGerais.SomenteNumeros(e))
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub

    Private Sub txtCNHEntregador_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtCNHEntregador.KeyPress
        Try
            e.KeyChar = CChar(MdlFuncoesGerais.SomenteNumeros(e))
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(CStr(Err.Number), Err.Description, Nothing)
        End Try
    End Sub

End Class
