Partial Public Class frm_gw_controle_sistema
    Inherits DevExpress.XtraEditors.XtraForm

    ' Uma operação do gestor sobre o cliente informado; o provedor Gw confirma ou recusa.
    Sub OperacaoLicenca(ByVal operacao As Func(Of cls_gw_sistema_gestor, Boolean))
        Try
            If Not IsNumeric(txtCodigoCliente.Text) Then
                MsgBox("Necessário informar o código do cliente,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If MsgBox("Confirma a operação para o cliente " & lblFantasia.Text & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Gw") = MsgBoxResult.No Then Exit Sub
            Dim gestor As New cls_gw_sistema_gestor With {.CodigoCliente = txtCodigoCliente.Text, .IdLojaCadastro = mdllicenca.Idloja}
            If operacao(gestor) Then
                MsgBox("Operação realizada com sucesso!", MsgBoxStyle.Information, "Gw")
                PesquisaCliente()
            Else
                MsgBox("O provedor Gw não confirmou a operação!", MsgBoxStyle.Critical, "Gw")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ' O PC da licença selecionada na grade.
    Function PcSelecionado() As String
        Dim pc As String = grdViewLicenca.GetFocusedRowCellValue("Pc") & ""
        If pc = "" Then Throw New Exception("Necessário selecionar o PC da licença,operação cancelada!")
        Return pc
    End Function

    ' Análises da aba Análise: clientes ativos, desativados ou manutenção MS.
    Sub CarregaAnalise(ByVal titulo As String, ByVal consulta As Func(Of cls_gw_sistema_gestor, DataTable))
        Try
            utilitarios = New cls_utilitarios
            utilitarios.BarraProgressoInicializa(Me)
            Dim gestor As New cls_gw_sistema_gestor With {.UtilitariosBarra = utilitarios, .IdLojaCadastro = mdllicenca.Idloja}
            grdControlAnalise.DataSource = Nothing
            grdViewAnalise.Columns.Clear()
            grdControlAnalise.DataSource = consulta(gestor)
            grdViewAnalise.BestFitColumns()
            tituloRelatorioAnalise = titulo
            tab_DadosLicenca.SelectedTabPage = Aba_AnaliseMS
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        Finally
            If Not IsNothing(utilitarios) Then utilitarios.BarraProgressoFecha()
            utilitarios = Nothing
        End Try
    End Sub

    ' Latitude e longitude do endereço do cliente pelo serviço de mapas; False quando não localizado.
    Function LocalizaCliente(ByVal codigo As Object) As Boolean
        clientes = New cls_cadastro_cliente With {.Codigo = codigo}
        If Not clientes.CarregaInformacoesClientes() Then Return False
        Dim web As New cls_utilitarios_web With {.Endereco = clientes.EnderecoCliente, .EnderecoNumero = clientes.NumeroCliente, .Bairro = clientes.BairroCliente, .Cidade = clientes.CidadeCliente}
        If Not web.ObterLatitudeLongitude() Then Return False
        clientes.Latitude = web.Latitude
        clientes.Longitude = web.Longitude
        clientes.DistanciaValor = Val(web.Distancia)
        clientes.DistanciaTexto = web.DistanciaTexto
        clientes.MediaTempo = web.MediaTempo
        Return clientes.GravarLocalizacao()
    End Function

    Private Sub frm_gw_controle_sistema_Load(sender As Object, e As EventArgs) Handles Me.Load
        CriaEstruturaGrid()
        NovoForm()
    End Sub

    Private Sub frm_gw_controle_sistema_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub btnVoltar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnVoltar.ItemClick
        Me.Close()
    End Sub

    Private Sub txtCodigoCliente_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigoCliente.EditValueChanged
        grdControlLicenca.DataSource = Nothing
    End Sub

    Private Sub txtCodigoCliente_KeyDown(sender As Object, e As KeyEventArgs) Handles txtCodigoCliente.KeyDown
        If e.KeyCode = Keys.F2 Then ConsultaCliente()
        If e.KeyCode = Keys.F2 Or e.KeyCode = Keys.Enter Then PesquisaCliente()
    End Sub

    Private Sub txtCodigoCliente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCodigoCliente.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

    Private Sub btnClientesAtivos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnClientesAtivos.ItemClick
        CarregaAnalise("Clientes Ativos Gw", Function(g) g.CarregaClientesAtivosGw())
    End Sub

    Private Sub btnDesativadosGw_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDesativadosGw.ItemClick
        CarregaAnalise("Clientes Desativados Gw", Function(g) g.CarregaClienteDesativado())
    End Sub

    Private Sub btnGeraMS_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGeraMS.ItemClick
        Using arquivo As New OpenFileDialog With {.Filter = "Arquivo (*.csv;*.txt)|*.csv;*.txt"}
            If arquivo.ShowDialog() <> DialogResult.OK Then Exit Sub
            CarregaAnalise("Análise de Manutenção MS", Function(g)
                                                            g.CaminhoArquivo = arquivo.FileName
                                                            Return g.VisualizaMS()
                                                        End Function)
        End Using
    End Sub

    Private Sub btnImprimirAnalise_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirAnalise.ItemClick
        If grdViewAnalise.RowCount > 0 Then FormataImpressaoRelatorio(grdControlAnalise, tituloRelatorioAnalise, "", True)
    End Sub

    Private Sub btnExpandirGrupos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnExpandirGrupos.ItemClick
        grdViewAnalise.ExpandAllGroups()
    End Sub

    Private Sub btnContrairGrupos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnContrairGrupos.ItemClick
        grdViewAnalise.CollapseAllGroups()
    End Sub

    Private Sub btnLatitudeSelecionado_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnLatitudeSelecionado.ItemClick
        OperacaoLicenca(Function(g) LocalizaCliente(g.CodigoCliente))
    End Sub

    Private Sub btnLatitudeTodos_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnLatitudeTodos.ItemClick
        Dim localizados As Integer = 0
        Dim lista As DataTable = RealizaConecaoMysqlDataTable("select id from gw_clientes where excluido=0")
        For Each linha As DataRow In lista.Rows
            If LocalizaCliente(linha("id")) Then localizados += 1
        Next
        MsgBox("Total de Cliente(s) processado(s) " & lista.Rows.Count & vbNewLine & "Total Localizado(s) " & localizados, MsgBoxStyle.Information, "Gw")
    End Sub

    Private Sub btnAtivarEmuladorEcf_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAtivarEmuladorEcf.ItemClick
        OperacaoLicenca(Function(g)
                            g.Licenca.CodigoCliente = g.CodigoCliente
                            g.Licenca.NumeroPc = PcSelecionado()
                            g.Licenca.DataEmulador = Date.Today
                            g.Licenca.GravaDataEmulador()
                            Return True
                        End Function)
    End Sub

    Private Sub btnLicencaEcommerce_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnLicencaEcommerce.ItemClick
        OperacaoLicenca(Function(g)
                            g.AtivarDesativarSatContingencia = True
                            Return g.GravaEcommerceLicenca()
                        End Function)
    End Sub

    Private Sub btnAtivarSatContingencia_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAtivarSatContingencia.ItemClick, btnDesativaSatContingencia.ItemClick
        OperacaoLicenca(Function(g)
                            g.AtivarDesativarSatContingencia = e.Item Is btnAtivarSatContingencia
                            Return g.GravaContingenciaSat()
                        End Function)
    End Sub

    Private Sub btnGerencialAtivar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnGerencialAtivar.ItemClick, btnGerencialDesativar.ItemClick
        OperacaoLicenca(Function(g)
                            g.AtivarDesativarGerencial = e.Item Is btnGerencialAtivar
                            Return g.GravaModoGerencial()
                        End Function)
    End Sub

    Private Sub btnNfeAtivar_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNfeAtivar.ItemClick, btnNfeDesativar.ItemClick, btnNfeSomente.ItemClick
        Dim opcao As String = If(e.Item Is btnNfeAtivar, "NFE ATIVAR", If(e.Item Is btnNfeDesativar, "NFE DESATIVAR", "NFE SOMENTE"))
        OperacaoLicenca(Function(g) g.NfeOperacaoSistema(opcao, PcSelecionado()))
    End Sub

End Class
