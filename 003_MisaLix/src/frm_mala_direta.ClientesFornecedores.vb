Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frm_mala_direta
    Inherits DevExpress.XtraEditors.XtraForm

    ' Clientes das empresas marcadas, com os filtros de pessoa, sexo, aniversário e idade, 5000 por página.
    Private Sub CarregaTodosClientesGeral()
        Dim valores As New List(Of Object)
        Dim filtro As String = FiltroEmpresasMalaDireta(valores)
        If filtro Is Nothing Then Exit Sub
        If cbopessoa.Text <> "AMBOS" Then filtro &= " and tipo_cliente = " & ParametroMalaDireta(valores, If(cbopessoa.Text = "FISICA", "FISICA", "JURIDICA"))
        If cbosexo.Text <> "AMBOS" Then filtro &= " and titulo = " & ParametroMalaDireta(valores, If(cbosexo.Text = "HOMEM", "Sr(o),", "Sr(a),"))
        If txtvalormes.Text <> "" Then
            Select Case cbooperador.Text.ToUpper
                Case "MÊS" : filtro &= " and month(data_aniversario) = " & ParametroMalaDireta(valores, Val(txtvalormes.Text))
                Case "DIA" : filtro &= " and day(data_aniversario) = " & ParametroMalaDireta(valores, Val(txtvalormes.Text))
                Case "ANO" : filtro &= " and year(data_aniversario) = " & ParametroMalaDireta(valores, Val(txtvalormes.Text))
                Case "DIA/MÊS"
                    If Not IsDate(txtvalormes.Text & "/2000") Then
                        MsgBox("Dia e Mês Informado inválido", MsgBoxStyle.Critical, "Gw")
                        txtvalormes.Focus()
                        Exit Sub
                    End If
                    filtro &= " and day(data_aniversario) = " & ParametroMalaDireta(valores, CDate(txtvalormes.Text & "/2000").Day) & " and month(data_aniversario) = " & ParametroMalaDireta(valores, CDate(txtvalormes.Text & "/2000").Month)
            End Select
        End If
        If IsNumeric(txtidade.Text) AndAlso cbooperadoridade.Text.Trim("<"c, ">"c, "="c, "!"c, " "c) = "" Then
            filtro &= " and data_aniversario is not null and timestampdiff(year, data_aniversario, curdate()) " & cbooperadoridade.Text & " " & ParametroMalaDireta(valores, CInt(txtidade.Text))
        End If
        valores.Add(CInt(ContadorInicioBd))
        valores.Add(CInt(ContadorFinalBd))
        Dim tabela As DataTable = ConsultaMysqlParametros("select id as 'Id', concat_ws(' ', nome, sobrenome) as 'Nome\Fantasia', nome as 'Nome', sobrenome as 'Sobrenome', tipo_cliente as 'Tipo_Cliente', cpf as 'CPF/CNPJ', cep as 'Cep', endereco as 'Endereco', numero as 'Numero', complemento as 'Complemento', bairro as 'Bairro', cidade as 'Cidade', estado as 'Estado', uf as 'UF', concat(dddfixo, telefone) as 'Telefone', celular as 'Celular', email as 'E-mail', data_aniversario as 'Aniversário', lat as 'Lat', lng as 'Long' from gw_clientes where excluido = 0" & filtro & " order by nome limit @p" & valores.Count - 2 & ", @p" & valores.Count - 1, valores.ToArray)
        TotalClientes = tabela.Rows.Count
        ExibeListaMalaDireta(tabela)
    End Sub

    ' Fornecedores das empresas marcadas, dos ramos de atividade marcados.
    Private Sub CarregaTodosFornecedoresGeral()
        Dim valores As New List(Of Object)
        Dim filtro As String = FiltroEmpresasMalaDireta(valores)
        If filtro Is Nothing Then Exit Sub
        Dim ramos As New List(Of String)
        For Each ramo As String In Split(ChkCbBRamoAtividade.EditValue & "", ChkCbBRamoAtividade.Properties.SeparatorChar)
            If Trim(ramo) <> "" Then ramos.Add(ParametroMalaDireta(valores, Trim(ramo)))
        Next
        If ramos.Count > 0 Then filtro &= " and ramo in (" & String.Join(",", ramos) & ")"
        Dim tabela As DataTable = ConsultaMysqlParametros("select codigo as 'Código', fantasia as 'Nome\Fantasia', razao as 'Razão Social', cnpj as 'CNPJ', ramo as 'Ramo', cep as 'Cep', endereco as 'Endereço', numero as 'Número', complemento as 'Complemento', bairro as 'Bairro', cidade as 'Cidade', uf as 'Estado', concat(dddfixo_empresa, telefone_empresa) as 'Telefone', email_empresa as 'E-mail', contato_compras as 'Contato' from gw_fornecedores where excluido = 0" & filtro & " order by fantasia", valores.ToArray)
        TotalClientes = tabela.Rows.Count
        ExibeListaMalaDireta(tabela)
    End Sub

    ' Filtro das empresas marcadas; Nothing (com o aviso) quando nenhuma está marcada.
    Private Function FiltroEmpresasMalaDireta(valores As List(Of Object)) As String
        Dim lojas As New List(Of String)
        For i As Integer = 0 To grdViewEmpresas.RowCount - 1
            If grdViewEmpresas.GetRowCellValue(i, "Checar") & "" = "1" Then lojas.Add(ParametroMalaDireta(valores, grdViewEmpresas.GetRowCellValue(i, "Código")))
        Next
        If lojas.Count = 0 Then
            MsgBox("Necessário selecionar pelo menos 1 empresa, operação cancelada!", MsgBoxStyle.Critical, "Gw")
            Return Nothing
        End If
        Return " and idloja in (" & String.Join(",", lojas) & ")"
    End Function

    Private Shared Function ParametroMalaDireta(valores As List(Of Object), valor As Object) As String
        valores.Add(valor)
        Return "@p" & valores.Count - 1
    End Function

    Private Sub ExibeListaMalaDireta(tabela As DataTable)
        Try
            GridControl1.DataSource = Nothing
            GridView2.Columns.Clear()
            GridControl1.DataSource = tabela
            For Each coluna As String In {"Estado", "Cidade", "Bairro"}
                GridView2.Columns(coluna).SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Custom
            Next
            GridView2.OptionsView.ShowFooter = True
            GridView2.BestFitColumns()
        Catch ex As Exception
            GravaErroGeral(ex.Message, ex.Message, Nothing)
        End Try
    End Sub

    ' Ramos de atividade cadastrados, para o filtro dos fornecedores.
    Private Sub buscaRamosAtividade()
        ChkCbBRamoAtividade.Properties.Items.Clear()
        For Each linha As DataRow In RealizaConecaoMysqlDataTable("select ramo from gw_ramo_atividade where excluido=0 group by ramo order by ramo asc").Rows
            ChkCbBRamoAtividade.Properties.Items.Add(linha("ramo"))
        Next
    End Sub

    ' Envio pelo provedor da Gw: o saldo de e-mails vem do serviço da Gw; sem resposta fica zero.
    Private Sub buscaConfigProvedorGW()
        Dim saldo As String = AcionaPaginaPhp("SALDO EMAIL", "http://" & ServidorBancoGw & ":" & PortaWamp & "/gwfuncoes/saldoemail.php?idloja=" & Idloja)
        txtSaldoEnvio.Text = If(IsNumeric(saldo), CDbl(saldo), 0).ToString("N0")
    End Sub

    Private Sub cbooperador_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbooperador.SelectedIndexChanged
        txtvalormes.Text = ""
        Select Case cbooperador.Text.ToUpper
            Case "ANO" : txtvalormes.Mask = "0000"
            Case "DIA/MÊS" : txtvalormes.Mask = "00/00"
            Case Else : txtvalormes.Mask = "00"
        End Select
    End Sub

    Private Sub txtData_LostFocus(sender As Object, e As EventArgs) Handles txtData.LostFocus
        If Not txtData.MaskFull Then Exit Sub
        If Not IsDate(txtData.Text) Then
            txtData.Text = ""
            MsgBox("Data informada inválida, digite um data correta!", MsgBoxStyle.Critical, "Gw")
        ElseIf CDate(txtData.Text) < Date.Today Then
            txtData.Text = Format(Date.Today, "d")
            MsgBox("Data informada deve ser superior ou igual a hoje!", MsgBoxStyle.Critical, "Gw")
        ElseIf IsDate(txtHorario.Text) Then
            txtPrevDataHoraEnvio.Text = txtData.Text & " " & txtHorario.Text
        End If
    End Sub

    Private Sub txtAtaSaldo_Click(sender As Object, e As EventArgs) Handles txtAtaSaldo.Click
        buscaConfigProvedorGW()
    End Sub

    Private Sub btnComprar_Click(sender As Object, e As EventArgs) Handles btnComprar.Click
        frm_compra_software_gw.NovoFormLoad()
        frm_compra_software_gw.ShowDialog()
        buscaConfigProvedorGW()
    End Sub

    Private Sub btnCadastroModeloEtiqueta_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnCadastroModeloEtiqueta.ItemClick
        frm_cadastro_modelo_etiqueta.ShowDialog()
        CarregaCombo()
    End Sub

    ' Etiquetas dos clientes listados (ou do remetente) no modelo escolhido.
    Private Sub btnImprimirEtiqueta_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnImprimirEtiqueta.ItemClick
        If cboEtiquetaModelo.Text = "" Then
            MsgBox("Necessário informar o modelo da etiqueta!", MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End If
        If Not chkImprimiRemetente.Checked AndAlso (cbosetor.Text <> "CLIENTES" OrElse GridView2.RowCount = 0) Then
            MsgBox("Não há clientes na lista para imprimir as etiquetas!", MsgBoxStyle.Critical, "Gw")
            Exit Sub
        End If
        Dim barra As New cls_utilitarios
        Try
            barra.BarraProgressoInicializa(Me)
            Dim clientes As New cls_cadastro_cliente
            clientes.MalaDireta.IdLojaCadastro = Idloja
            clientes.MalaDireta.ImprimeEtiqueta(cboEtiquetaModelo.Text, chkImprimiRemetente.Checked, Val(txtComecarEtiqueta.Text), GridView2, barra, Val(txtQuantidadeEtiqueta.Text), True, True, True, True, True, "", True)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        Finally
            barra.BarraProgressoFecha()
        End Try
    End Sub

    ' Relatório das campanhas geradas, como listadas.
    Private Sub BarButtonItem19_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem19.ItemClick
        FormataImpressaoRelatorio(GridControl5, "Campanhas de E-mail")
    End Sub

End Class
