' Routes the main window's ribbon menu clicks to child forms and fills the window's sales charts.
' The menu handlers follow one of two patterns. The first group checks VerificaPermissaoUsuario
' itself, skips opening when an instance of the form type is already open, passes the handles to
' SetParent, then shows the form and calls AjusteTelaFormMdi. The other group hands the form and a
' permission key to Utilitario.AbreFormFilho. Load creates the shared Utilitario and starts
' bgwMaisVendidos, whose DoWork fills the shared informacoes object with this month's sales. Its
' completion handler then draws four charts from that object and releases it, so drawing depends
' on DoWork having run first.
Imports System.ComponentModel
Imports System.Windows.Forms


Partial Public Class frm_principal
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Opens the transfer-request report at most once. If an instance is already open, nothing
    ''' happens, even when that instance is minimized. If the permission check fails, a message box
    ''' is shown instead.
    ''' </summary>
    Private Sub BarButtonItem76_ItemClick_1(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem76.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "relatorio_transferencia_solicitacao") Then
                ' The form is used through its Visual Basic default instance, so this OpenForms
                ' check is what keeps a second click from calling SetParent and Show again on the
                ' same window.
                If (Not Application.OpenForms.OfType(Of frm_relatorio_solicitacao_transferencia).Any()) Then
                    ' Reading Handle creates the child's window handle if it does not exist yet,
                    ' so SetParent gets a real handle before Show runs.
                    SetParent(frm_relatorio_solicitacao_transferencia.Handle, Me.Handle)
                    frm_relatorio_solicitacao_transferencia.Show()
                    ' Utilitario is created in Load.
                    Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_solicitacao_transferencia)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", vbCritical, "Cydarel")
            End If
        Catch ex As Exception
            ' Inside a Catch block, the Err object reflects the caught exception, so its number
            ' and description are logged alongside the exception itself.
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same flow as the transfer-request report, applied to the requisition-request report under
    ''' its own permission key. An already open instance is likewise left untouched.
    ''' </summary>
    Private Sub BarButtonItem96_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem96.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "relatorio_requisicao_solicitacao") Then
                If (Not Application.OpenForms.OfType(Of frm_relatorio_solicitacao_requisicao).Any()) Then
                    SetParent(frm_relatorio_solicitacao_requisicao.Handle, Me.Handle)
                    frm_relatorio_solicitacao_requisicao.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_relatorio_solicitacao_requisicao)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", vbCritical, "Cydarel")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same open-once flow for the budget commission register, guarded by the orcamento_cadcomissao
    ''' key.
    ''' </summary>
    Private Sub btnCadastroComissaoOrcamento_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCadastroComissaoOrcamento.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "orcamento_cadcomissao") Then
                If (Not Application.OpenForms.OfType(Of frm_orcamento_cadastro_comissao).Any()) Then
                    SetParent(frm_orcamento_cadastro_comissao.Handle, Me.Handle)
                    frm_orcamento_cadastro_comissao.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_orcamento_cadastro_comissao)
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", vbCritical, "Cydarel")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the three handlers above, a click on an already open form restores it to Normal when
    ''' it is minimized. A form that is open but hidden behind other windows is left where it is.
    ''' </summary>
    Private Sub BarButtonItem99_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem99.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "arquivo_cadastro") Then
                If Not (Application.OpenForms.OfType(Of frm_cadastro_arquivo_digital).Any) Then
                    SetParent(frm_cadastro_arquivo_digital.Handle, Me.Handle)
                    frm_cadastro_arquivo_digital.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_cadastro_arquivo_digital)
                Else
                    If frm_cadastro_arquivo_digital.WindowState = FormWindowState.Minimized Then

                        frm_cadastro_arquivo_digital.WindowState = FormWindowState.Normal
                    End If
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", vbCritical, "Cydarel")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same open-or-restore flow for the file insertion form, guarded by the arquivo_incluir_file
    ''' key.
    ''' </summary>
    Private Sub BarButtonItem100_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem100.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "arquivo_incluir_file") Then
                If Not (Application.OpenForms.OfType(Of frm_inserir_arquivo).Any) Then
                    SetParent(frm_inserir_arquivo.Handle, Me.Handle)
                    frm_inserir_arquivo.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_inserir_arquivo)
                Else
                    If frm_inserir_arquivo.WindowState = FormWindowState.Minimized Then

                        frm_inserir_arquivo.WindowState = FormWindowState.Normal
                    End If
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", vbCritical, "Cydarel")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same open-or-restore flow for the billing form, guarded by the financeiro_gestorvendas key.
    ''' </summary>
    Private Sub btnFaturamento_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFaturamento.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "financeiro_gestorvendas") Then
                If Not (Application.OpenForms.OfType(Of frm_financeiro_faturamento).Any) Then
                    SetParent(frm_financeiro_faturamento.Handle, Me.Handle)
                    frm_financeiro_faturamento.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_financeiro_faturamento)
                Else
                    If frm_financeiro_faturamento.WindowState = FormWindowState.Minimized Then

                        frm_financeiro_faturamento.WindowState = FormWindowState.Normal
                    End If
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", vbCritical, "Cydarel")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same open-or-restore flow for the bank wallet form, guarded by the banco_carteira key.
    ''' </summary>
    Private Sub btnCarteiraBancaria_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCarteiraBancaria.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "banco_carteira") Then
                If Not (Application.OpenForms.OfType(Of frm_financeiro_carteira_bancaria).Any) Then
                    SetParent(frm_financeiro_carteira_bancaria.Handle, Me.Handle)
                    frm_financeiro_carteira_bancaria.Show()
                    Utilitario.AjusteTelaFormMdi(Me, frm_financeiro_carteira_bancaria)
                Else
                    If frm_financeiro_carteira_bancaria.WindowState = FormWindowState.Minimized Then

                        frm_financeiro_carteira_bancaria.WindowState = FormWindowState.Normal
                    End If
                End If
            Else
                MsgBox("Acesso insuficiente,operação cancelada!", vbCritical, "Cydarel")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same open-or-restore flow for the e-commerce export form, guarded by the exportacao key.
    ''' </summary>
    Private Sub btnExportacaoEcommerce_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportacaoEcommerce.ItemClick
        Try
            If VerificaPermissaoUsuario(PerfildoOperadorLogado, "exportacao") Then
                If Not (Application.OpenForms.OfType(Of frm_produto_exportacao_ecommerce).Any) Then
                    SetParent(frm_produto_exportacao_ecommerce.Handle, Me.Handle)
                    ' No AjusteTelaFormMdi call follows Show here, so this form is parented and
                    ' shown without that adjustment step.
                    frm_produto_exportacao_ecommerce.Show()

                Else
                    If frm_produto_exportacao_ecommerce.WindowState = FormWindowState.Minimized Then

                        frm_produto_exportacao_ecommerce.WindowState = FormWindowState.Normal
                    End If
                End If
            Else

                MsgBox("Acesso insuficiente,operação cancelada!", vbCritical, "Cydarel")
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Creates Utilitario on demand in case it is still Nothing. Errors from the call are shown to
    ''' the user as a message box rather than logged through GravaErroGeral.
    ''' </summary>
    Private Sub btnTransportadora_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTransportadora.ItemClick
        Try
            If IsNothing(Utilitario) Then Utilitario = New cls_utilitarios()
            Utilitario.AbreFormFilho(Me, frm_transportadora_cadastro, False, True)
        Catch ex As Exception

            MsgBox(ex.Message, vbCritical, "Cydarel")
        End Try
    End Sub

    Private Sub btnOrcamentoTransferencia_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOrcamentoTransferencia.ItemClick
        Try
            If IsNothing(Utilitario) Then Utilitario = New cls_utilitarios()
            ' The permission key is handed to AbreFormFilho, which checks it.
            Utilitario.AbreFormFilho(Me, frm_orcamento_transferencia, "orcamento_transferencia", True)
        Catch ex As Exception

            MsgBox(ex.Message, vbCritical, "Cydarel")
        End Try
    End Sub

    ''' <summary>
    ''' Same on-demand creation of Utilitario, then the receipts and expenses entry form opens under
    ''' the orcamento_receitasdespesas key.
    ''' </summary>
    Private Sub btnLancamentoReceitaDespesa_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnLancamentoReceitaDespesa.ItemClick
        Try
            If IsNothing(Utilitario) Then Utilitario = New cls_utilitarios()
            Utilitario.AbreFormFilho(Me, frm_orcamento_receita_despesa, "orcamento_receitasdespesas", True)
        Catch ex As Exception

            MsgBox(ex.Message, vbCritical, "Cydarel")
        End Try
    End Sub

    ''' <summary>
    ''' The last argument here is False, while the budget handlers around it pass True; what that
    ''' flag changes is decided inside AbreFormFilho.
    ''' </summary>
    Private Sub btnCadastroFinanceiroDepartamento_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCadastroFinanceiroDepartamento.ItemClick
        Try
            If IsNothing(Utilitario) Then Utilitario = New cls_utilitarios()
            Utilitario.AbreFormFilho(Me, frm_financeiro_departamento, "financeiro_departamento", False)
        Catch ex As Exception

            MsgBox(ex.Message, vbCritical, "Cydarel")
        End Try
    End Sub

    Private Sub btnOrcamentoGestor_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOrcamentoGestor.ItemClick
        Try
            If IsNothing(Utilitario) Then Utilitario = New cls_utilitarios()
            Utilitario.AbreFormFilho(Me, frm_orcamento_gestor, "orcamento_gestor", True)
        Catch ex As Exception

            MsgBox(ex.Message, vbCritical, "Cydarel")
        End Try
    End Sub

    ''' <summary>
    ''' Runs on bgwMaisVendidos' worker thread, so it touches no controls. It only fills the
    ''' informacoes field, which CarregaInformacoesGraficos later reads on the UI thread.
    ''' </summary>
    Public Sub CarregaInformacoesVendasProdutoMaisVendidos()
        Try
            ' dtDadosVendaProduto is only created here when it is Nothing; the sales data itself
            ' is stored on informacoes.
            If IsNothing(dtDadosVendaProduto) Then dtDadosVendaProduto = New DataTable

            ' informacoes is created only when it is Nothing. Because CarregaInformacoesGraficos
            ' sets it to Nothing after drawing, each load that follows a completed draw starts
            ' from a fresh object. Emptying ComandoAgrupamento clears any grouping left on the
            ' filter.
            If IsNothing(informacoes) Then informacoes = New cls_informacoes_alertas
            informacoes.Filtro.ComandoAgrupamento = ""

            ' The start is the first day of the current month.
            informacoes.DataInicial = New Date(System.DateTime.Now.Date.Year, System.DateTime.Now.Date.Month, 1)
            ' With these bounds, a load on the 15th of a month covers the 1st through the 15th. A
            ' load on the 1st has the same start and end day.
            informacoes.DataFinal = System.DateTime.Now.Date

            ' Any exception in this method is swallowed. The worker therefore always completes
            ' without an error, and the completion handler still runs with whatever informacoes
            ' holds.
            informacoes.DtDadosVendaProduto = informacoes.CarregaVendaProduto
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs from RunWorkerCompleted, on the UI thread. It returns quietly when informacoes is
    ''' Nothing. Each chart control is assigned to Grafico immediately before its Carrega call, so
    ''' every pair must stay in that order; swapping an assignment with a call would pair a loader
    ''' with the wrong chart.
    ''' </summary>
    Public Sub CarregaInformacoesGraficos()
        Try

            If IsNothing(informacoes) Then Exit Sub

            informacoes.Grafico = chc_vendas_produto
            informacoes.CarregaGraficoDezMaisVendidos()


            informacoes.Grafico = chc_vendas_subgrupo
            informacoes.CarregaGraficoSubGrupo()

            informacoes.Grafico = chc_produos_modulo
            informacoes.CarregaGraficoModulo()

            informacoes.Grafico = chc_Produtos_Vendedor
            informacoes.CarregaGraficoVendedor()

            ' Releasing the object makes a repeated call without a new load stop at the Nothing
            ' guard. An exception in any chart call skips the remaining charts and also skips this
            ' release.
            informacoes = Nothing

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Utilitario is created first because the later menu handlers call it without a Nothing check.
    ''' For the title, Idloja 3 and NomeFantasia "Matriz" give "Gestor Web Office - 3 | Matriz".
    ''' </summary>
    Private Sub frm_principal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Utilitario = New cls_utilitarios
            Me.Text = "Gestor Web Office - " & Idloja & " | " & NomeFantasia
            lblVersao.Caption = NomeVersaoGw
            ' The store switch lists the stores of the licence; its EditValue is the chosen row.
            repositoryILUpEditLojas.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("id", 50, "id"))
            repositoryILUpEditLojas.Columns.Add(New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Fantasia", 300, "Fantasia"))
            repositoryILUpEditLojas.DisplayMember = "Fantasia"
            repositoryILUpEditLojas.DataSource = LojasEmpresa
            ' While no store is selected, the editor displays the current store's trade name.
            repositoryILUpEditLojas.NullText = NomeFantasia
            ' With a single store row the switch stays disabled; two or more rows enable it.
            cboLojas.Enabled = LojasEmpresa.Rows.Count > 1
            ' The worker is started last, after the UI setup. RunWorkerAsync throws if the worker
            ' is already busy, and that exception would be logged by the Catch below.
            bgwMaisVendidos.RunWorkerAsync()
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' This is the only work done off the UI thread. It cannot raise an error to the worker,
    ''' because the called method swallows its own exceptions.
    ''' </summary>
    Private Sub bgwMaisVendidos_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwMaisVendidos.DoWork
        CarregaInformacoesVendasProdutoMaisVendidos()
    End Sub

    ''' <summary>
    ''' BackgroundWorker raises this on the thread that started it, here the UI thread, so the
    ''' charts can be touched safely. nbcInformacoes is made visible after drawing is attempted,
    ''' whether or not the data loaded.
    ''' </summary>
    Private Sub bgwMaisVendidos_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bgwMaisVendidos.RunWorkerCompleted
        CarregaInformacoesGraficos()
        nbcInformacoes.Visible = True
    End Sub

    ''' <summary>
    ''' Shared by three charts. chc_vendas_produto is not in the Handles list, so its point labels
    ''' keep their default text. Each label gets "R$ " followed by FormataMoedaBrasil2CasasDecimais
    ''' applied to its current text; if formatting throws, the label is left unchanged.
    ''' </summary>
    Private Sub chc_Graficos_CustomDrawSeriesPoint(sender As Object, e As DevExpress.XtraCharts.CustomDrawSeriesPointEventArgs) Handles chc_vendas_subgrupo.CustomDrawSeriesPoint, chc_produos_modulo.CustomDrawSeriesPoint, chc_Produtos_Vendedor.CustomDrawSeriesPoint
        Try
            e.LabelText = "R$ " & FormataMoedaBrasil2CasasDecimais(e.LabelText)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BarButtonItem8_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem8.ItemClick
        ' Answering Yes runs End, which stops the program at once without running form closing
        ' handlers or Dispose. Answering No leaves everything open.
        If MsgBox("Você confirma a finalização do sistema?", vbQuestion + vbYesNo, "Gw") = vbYes Then
            End
        End If
    End Sub

    ''' <summary>
    ''' From here on, handlers call Utilitario without a Nothing check and rely on Load having set
    ''' it. A Nothing value would surface as an exception shown in the message box titled "Gw".
    ''' </summary>
    Private Sub BarButtonItem2_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            Utilitario.AbreFormFilho(Me, frm_relatorio_cadperfil, "cadastro_perfil", True)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    Private Sub BarButtonItem44_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem44.ItemClick
        Try
            ' Opens the stock transfer request form, keyed transferencia_solicitacao. The transfer
            ' report handler at the top of this file uses relatorio_transferencia_solicitacao
            ' instead.
            Utilitario.AbreFormFilho(Me, frm_solicitacao_transferencia_estoque, "transferencia_solicitacao", True)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    Private Sub BarButtonItem6_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        Try
            Utilitario.AbreFormFilho(Me, frm_relatorio_vendas_produto, "rel_vendasproduto", True)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    Private Sub btnCadastroMarkup_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCadastroMarkup.ItemClick
        Try
            Utilitario.AbreFormFilho(Me, frm_cadastro_markup, "markup_cadastro", True)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    Private Sub btnDreConfig_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDreConfig.ItemClick
        Try
            Utilitario.AbreFormFilho(Me, frm_financeiro_config_dre, "config_dre", True)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    Private Sub btnExportacaoCadastro_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExportacaoCadastro.ItemClick
        Try
            ' Passes the same exportacao key as the e-commerce export handler, but opens the
            ' export registration form through AbreFormFilho.
            Utilitario.AbreFormFilho(Me, frm_exportacao_cadastro, "exportacao", True)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    Private Sub btnFichaKardexRelatorio_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnFichaKardexRelatorio.ItemClick
        Try
            Utilitario.AbreFormFilho(Me, frm_ficha_kardex, "estoque_fichakardex", True)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    Private Sub btnGerarOrcamento_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerarOrcamento.ItemClick
        Try
            Utilitario.AbreFormFilho(Me, frm_orcamento, "orcamento_gerarorcamento", True)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    Private Sub btnGerarRps_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerarRps.ItemClick
        Try
            ' The RPS generation menu item opens frm_relatorio_fiscal under the arquivo_fiscal
            ' key.
            Utilitario.AbreFormFilho(Me, frm_relatorio_fiscal, "arquivo_fiscal", True)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    Private Sub btnLivroCaixa_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnLivroCaixa.ItemClick
        Try
            Utilitario.AbreFormFilho(Me, frm_financeiro_livro_caixa, "financeiro_livrocaixa", True)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    Private Sub btnMalaDiretaMenuNovo_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnMalaDiretaMenuNovo.ItemClick
        Try
            Utilitario.AbreFormFilho(Me, frm_mala_direta_novo, "mala_direta", True)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    Private Sub btnNFeConfig_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNFeConfig.ItemClick
        Try
            Utilitario.AbreFormFilho(Me, frm_nfe_config, "nfe_configuracao", True)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    Private Sub btnNFeEmissao_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNFeEmissao.ItemClick
        Try
            ' NFe emission is keyed financeiro_nfe, while the NFe configuration and manager
            ' handlers use nfe_configuracao and nfe_gestor.
            Utilitario.AbreFormFilho(Me, frm_nfe_emissao, "financeiro_nfe", True)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    Private Sub btnNFeGestor_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNFeGestor.ItemClick
        Try
            Utilitario.AbreFormFilho(Me, frm_nfe_gestor, "nfe_gestor", True)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    Private Sub btnControleLicenca_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnControleLicenca.ItemClick
        Try
            ' The licence control item opens the form referenced as formGestorGw, guarded by the
            ' sistema_gestor key.
            Utilitario.AbreFormFilho(Me, formGestorGw, "sistema_gestor", True)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    Private Sub btnNovaRevenda_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNovaRevenda.ItemClick
        Try
            Utilitario.AbreFormFilho(Me, frm_revenda, "revenda_cadastro", True)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    Private Sub btnProdutosNaoVendidos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnProdutosNaoVendidos.ItemClick
        Try
            ' Opens the unsold-products report under the produtos_nao_vendidos key.
            Utilitario.AbreFormFilho(Me, frm_rpt_produto_nao_vendido, "produtos_nao_vendidos", True)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    Private Sub btnReceitasDespesas_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnReceitasDespesas.ItemClick
        Try
            Utilitario.AbreFormFilho(Me, frm_relatorio_PlanoReceitaDespesa, "receita_despesas", True)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    Private Sub btnCodigoCest_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCodigoCest.ItemClick
        Try
            Utilitario.AbreFormFilho(Me, frm_cadastro_imposto_cest, "cest_cadastro", True)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    ''' <summary>
    ''' This handler and the next both open frm_rastreamento_produto with the rastreamento_produto
    ''' key, so the two menu items lead to the same form.
    ''' </summary>
    Private Sub btnRastreamentoProduto_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRastreamentoProduto.ItemClick
        Try
            Utilitario.AbreFormFilho(Me, frm_rastreamento_produto, "rastreamento_produto", True)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

    Private Sub btnRastreamentoRelatorio_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnRastreamentoRelatorio.ItemClick
        Try
            ' Identical call to the handler above, even though this menu item is the tracking
            ' report entry.
            Utilitario.AbreFormFilho(Me, frm_rastreamento_produto, "rastreamento_produto", True)
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "Gw")
        End Try
    End Sub

End Class
