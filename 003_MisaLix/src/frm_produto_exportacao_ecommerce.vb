''' <summary>
''' Lists the e-commerce exports recorded for the licensed store and runs a new export of product
''' data, payment data or both. On load it sets the company caption, builds three grid columns, then
''' binds the grid to the export listing from the web helper. An export checks that at least one
''' option is selected, asks for confirmation, disables the form, clears the local temp folder,
''' generates the data, uploads the result file, records the export only after a successful upload,
''' and then reloads the listing. Each operation creates its own cls_utilitarios and sets the field
''' to Nothing afterward, so no helper state carries over between calls.
''' </summary>
Public Class frm_produto_exportacao_ecommerce

#Region "DADOS FORMULÁRIO"
    Dim utilitarios As cls_utilitarios
#End Region

#Region "FUNÇÕES FORMULÁRIO"
    Public Sub NovoForm()
        Try

            lblEmpresa.Caption = mdllicenca.NomeFantasia

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Public Sub CarregaListagem()
        Try
            ' Listing failures are shown to the user by the inner handler, while the outer handler
            ' only logs errors raised outside it.
            utilitarios = New cls_utilitarios
            Try

                utilitarios.Web.IdLojaCadastro = mdllicenca.Idloja

                grdControlExportacao.DataSource = utilitarios.Web.CarregaListagemExportacao()
                grdViewExportacao.BestFitColumns()

                utilitarios = Nothing
            Catch ex As Exception
                utilitarios = Nothing
                MsgBox(ex.Message, vbCritical, "Gw")
            End Try

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Public Sub ExportaCadastro()
        Try

            ' If both boxes are unchecked, the method stops with a message. If either one is
            ' checked, both flags are passed on unchanged to generation and recording.
            If chkPagamento.Checked = False And chkProduto.Checked = False Then
                MsgBox("Necessário selecionar pelo menos 1 opçao de envio,operação cancelada!", vbCritical, "Gw")
                Exit Sub
            End If

            ' vbDefaultButton2 makes No the default, so pressing Enter cancels the export.
            If MsgBox("Você deseja realmente exportar os registros?", vbYesNo + vbDefaultButton2, "Gw") = vbYes Then
                ' The KeyDown handler exits while the form is disabled, so F5 cannot start a
                ' second export during this one.
                Me.Enabled = False
                Try

                    utilitarios = New cls_utilitarios

                    utilitarios.Web.IdLojaCadastro = mdllicenca.Idloja

                    utilitarios.BarraProgressoInicializa(Me)
                    utilitarios.BarraProgressoEditaValor(2, 1, "Gerando e enviando dados,aguarde...")

                    ' Errors while clearing the folder are ignored, so a missing or locked folder
                    ' does not block the export.
                    Try
                        utilitarios.ArquivoPasta.LimpaDiretorio(Application.StartupPath + "\TempImg\Ecommerce")
                    Catch ex As Exception

                    End Try


                    Dim cadastroExportado As Boolean = utilitarios.Web.ExportaProdutoEcommerce(chkProduto.Checked, chkPagamento.Checked)

                    ' On success, the file named by NomeArquivoRetorno in the temp folder is
                    ' uploaded to the configured provider URL. The query string carries the XML
                    ' file name, store id and CNPJ. The export is recorded with the same two flags
                    ' only when the upload reports success.
                    If cadastroExportado = True Then
                        'GRAVA ARQUIVO NO SERVIDOR
                        If utilitarios.ProvedorWebGravaArquivo(ConfiguracaoSistema.DadosConfig.ProvedorGwMobile & "/GwMobilePhp/utilitarios.php?acao=GRAVA ARQUIVO EXPORTACAO&caminho=temp/&nomearquivo=" & utilitarios.Web.NomeArquivoXml & "&idloja=" & mdllicenca.Idloja & "&cnpjEmpresa=" & mdllicenca.CnpjEmpresa, Application.StartupPath + "\TempImg\Ecommerce\" & utilitarios.Web.NomeArquivoRetorno) = False Then
                            utilitarios.BarraProgressoFecha()
                            MsgBox(utilitarios.MensagemErroRetorno, vbCritical, "Gw")
                        Else
                            utilitarios.Web.GravaExportacaoEcommerce(chkProduto.Checked, chkPagamento.Checked)

                            utilitarios.BarraProgressoFecha()
                            MsgBox("Operação concluída com sucesso!", vbInformation, "Gw")
                        End If
                    Else
                        utilitarios.BarraProgressoFecha()
                        MsgBox("Erro ao gerar o arquivo,operação cancelada!", vbCritical, "Gw")
                    End If

                    ' The progress bar is closed again on every branch. The listing is reloaded so
                    ' a newly recorded export appears in the grid.
                    utilitarios.BarraProgressoFecha()
                    Me.Enabled = True

                    utilitarios = Nothing
                    Call CarregaListagem()

                Catch ex As Exception
                    ' The form is re-enabled before the message appears. Exit Sub skips the
                    ' listing reload after a failure.
                    Me.Enabled = True
                    utilitarios.BarraProgressoFecha()
                    utilitarios = Nothing
                    MsgBox(ex.Message, vbCritical, "Gw")
                    Exit Sub
                End Try

                Me.Enabled = True
            End If

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Public Sub CriaEstruturaGrid()
        Try

            MdlFuncoesGerais.CriaColunaGridGeral(grdViewExportacao, grdControlExportacao, True, "datahora", DevExpress.Utils.FormatType.Custom, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Data", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewExportacao, grdControlExportacao, False, "nome_operador", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Operador", DevExpress.Data.SummaryItemType.Sum, False)
            MdlFuncoesGerais.CriaColunaGridGeral(grdViewExportacao, grdControlExportacao, False, "modulos", DevExpress.Utils.FormatType.None, False, True, "", False, True, True, False, "", True, 0, False, False, False, True, True, True, False, False, False, False, True, True, True, True, DevExpress.XtraGrid.Views.Grid.GroupFooterShowMode.VisibleIfExpanded, "Módulos", DevExpress.Data.SummaryItemType.Sum, False)

            grdViewExportacao.BestFitColumns()

        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub
    Public Sub VoltaTela()
        Me.Close()
    End Sub
#End Region

    ''' <summary>
    ''' The grid columns are created before CarregaListagem sets the data source. BestFitColumns
    ''' then sizes them to the loaded rows.
    ''' </summary>
    Private Sub frm_produto_exportacao_ecommerce_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call Me.NovoForm()
        Call Me.CriaEstruturaGrid()
        Call Me.CarregaListagem()
    End Sub

    ''' <summary>
    ''' F5 starts an export and Escape closes the form. Neither key does anything while an export
    ''' has the form disabled.
    ''' </summary>
    Private Sub frm_produto_exportacao_ecommerce_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If Me.Enabled = False Then
            Exit Sub
        End If

        If e.KeyCode = Keys.F5 Then
            Call ExportaCadastro()
        End If

        'Fechar
        If e.KeyCode = Keys.Escape Then
            Call VoltaTela()
        End If
    End Sub

    ''' <summary>
    ''' The toolbar buttons call the same methods as F5 and Escape. Unlike the key handler, they do
    ''' not check whether the form is enabled.
    ''' </summary>
    Private Sub btnExportar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportar.ItemClick
        ExportaCadastro()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        VoltaTela()
    End Sub
End Class
