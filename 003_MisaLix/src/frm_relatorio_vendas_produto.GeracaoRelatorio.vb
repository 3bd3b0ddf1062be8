Partial Public Class frm_relatorio_vendas_produto
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Generates the report under the cursor for the ticked stores and the period with the screen's
    ''' options, groups it as the report or its saved layout says, and draws the chart.
    ''' </summary>
    Sub GerarRelatorio()
        Try
            txtTitulo.Focus()
            If Not IsDate(dtpinicial.EditValue) Or Not IsDate(dtpfinal.EditValue) Then
                MsgBox("Período inválido,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            Dim drRelatorio As DataRow = grdViewRelatorios.GetFocusedDataRow
            If IsNothing(drRelatorio) Then Exit Sub
            Me.Enabled = False
            If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios
            If IsNothing(relatorio) Then relatorio = New cls_rpt_vendas_produtos
            utilitarios.BarraProgressoInicializa(Me)
            relatorio.Filtro.IdLojaCadastro = mdllicenca.Idloja
            relatorio.Filtro.DataInicial = CDate(dtpinicial.EditValue)
            relatorio.Filtro.DataFinal = CDate(dtpfinal.EditValue)
            relatorio.Filtro.Utilitarios = utilitarios
            relatorio.Filtro.EmpresasSelecionadas = grdViewEmpresas
            relatorio.Filtro.ComandoAgrupamento = drRelatorio("Comando").ToString
            relatorio.Filtro.CalcularPelaMedia = optAgrupamento.SelectedIndex = 0
            relatorio.Filtro.SepararPorEmpresas = chkSepararEmpresas.Checked
            relatorio.Filtro.ExibirCortesia = chkcortesia.Checked
            Try
                CriaEstruturaRelatorioSelecionado()
                grdControlProdutos.DataSource = relatorio.GerarRelatorio()
                Dim colunas As New List(Of String)
                If chkSepararEmpresas.Checked Then colunas.Add("Empresa")
                For Each campo As String In Split(drRelatorio("Comando").ToString, ",")
                    Select Case campo
                        Case "grupo" : colunas.Add("Grupo")
                        Case "subgrupo" : colunas.Add("SubGrupo")
                        Case "delivery_tabela" : colunas.Add("Tabela de Preço")
                        Case "codigo_cliente" : colunas.Add("Nome Cliente")
                        Case "modulo" : colunas.Add("Módulo")
                        Case "periodo" : colunas.Add("Período")
                        Case "nome_atendente" : colunas.Add("Vendedor")
                        Case "ano" : colunas.Add("Ano")
                        Case "mes" : colunas.Add("Mês")
                        Case "dia" : colunas.Add("Dia")
                        Case "hora" : colunas.Add("Hora")
                        Case "numero_caixa" : colunas.Add("Nº Caixa")
                        Case "numero_pedido" : colunas.Add("Nº Pedido")
                        Case "numero_abertura" : colunas.Add("Nº Fechamento")
                        Case "setor_venda" : colunas.Add("Setor Empresa")
                        Case "plano1", "plano2", "plano3", "plano4" : colunas.Add(StrConv(campo, VbStrConv.ProperCase))
                    End Select
                Next
                For i As Integer = 0 To colunas.Count - 1
                    grdViewProdutos.Columns(colunas(i)).GroupIndex = i
                Next
                If drRelatorio("Status").ToString = "Manual" Then
                    utilitarios.IdlojaCadastro = mdllicenca.Idloja
                    utilitarios.FavoritoCarregaLayoutGrid(SetorRelatorioFavorito.VENDA_PRODUTOS_VENDIDOS, drRelatorio("Descrição").ToString, grdViewProdutos)
                End If
                grdViewProdutos.OptionsView.ShowGroupPanel = grdViewProdutos.GroupCount > 0
                Ordenacao()
                MontaGrafico()
                nbcFiltro.OptionsNavPane.NavPaneState = DevExpress.XtraNavBar.NavPaneState.Collapsed
                grdViewProdutos.BestFitColumns()
                utilitarios.BarraProgressoFecha()
            Catch exRelatorio As Exception
                Me.Enabled = True
                utilitarios.BarraProgressoFecha()
                relatorio = Nothing
                utilitarios = Nothing
                MsgBox(exRelatorio.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
            Me.Enabled = True
            relatorio = Nothing
            utilitarios = Nothing
        Catch ex As Exception
            Me.Enabled = True
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the grid's layout under the title as the operator's report, with the command of the
    ''' report under the cursor.
    ''' </summary>
    Sub SalvaRelatorio()
        Try
            If Trim(txtTitulo.Text) = "" Then
                MsgBox("Necessário informar o título do relatório,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            Dim drRelatorio As DataRow = grdViewRelatorios.GetFocusedDataRow
            If IsNothing(drRelatorio) Then
                MsgBox("Relatório não foi selecionado,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios
            utilitarios.IdlojaCadastro = mdllicenca.Idloja
            Try
                utilitarios.FavoritoSalvaRelatorio(SetorRelatorioFavorito.VENDA_PRODUTOS_VENDIDOS, Trim(txtTitulo.Text), grdViewProdutos, drRelatorio("Comando").ToString)
            Catch exDados As Exception
                utilitarios = Nothing
                MsgBox(exDados.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
            utilitarios = Nothing
            CarregaRelatorios()
            txtTitulo.Text = ""
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' A saved report puts its title in the title box; a standard one clears it.
    ''' </summary>
    Sub CarregaRelatorioSelecionado()
        Try
            ZeraRelatorio()
            Dim drRelatorio As DataRow = grdViewRelatorios.GetFocusedDataRow
            If IsNothing(drRelatorio) Then Exit Sub
            txtTitulo.Text = IIf(drRelatorio("Status").ToString = "Manual", drRelatorio("Descrição").ToString, "")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the operator's saved report under the cursor; the standard ones stay.
    ''' </summary>
    Sub ExcluiRelatorioFavorito()
        Try
            Dim drRelatorio As DataRow = grdViewRelatorios.GetFocusedDataRow
            If IsNothing(drRelatorio) OrElse drRelatorio("Status").ToString <> "Manual" Then Exit Sub
            If MsgBox("Você confirma a exclusão deste relatório?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.No Then Exit Sub
            If IsNothing(utilitarios) Then utilitarios = New cls_utilitarios
            utilitarios.IdlojaCadastro = mdllicenca.Idloja
            Try
                utilitarios.FavoritoExcluiRelatorio(SetorRelatorioFavorito.VENDA_PRODUTOS_VENDIDOS, drRelatorio("Descrição").ToString)
            Catch exDados As Exception
                utilitarios = Nothing
                MsgBox(exDados.Message, MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End Try
            utilitarios = Nothing
            CarregaRelatorios()
            MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

End Class
