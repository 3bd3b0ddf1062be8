Imports DevExpress.XtraGrid.Views.Grid

Partial Public Class frm_cadastro_banco
    Inherits DevExpress.XtraEditors.XtraForm

    Sub CarregaCombo()
        Try
            cboEstado.Properties.Items.Clear()
            cboEstado.Properties.Items.AddRange(New String() {"AC", "AL", "AM", "AP", "BA", "CE", "DF", "ES", "GO", "MA", "MG", "MS", "MT", "PA", "PB", "PE", "PI", "PR", "RJ", "RN", "RO", "RR", "RS", "SC", "SE", "SP", "TO"})
            cboAceito.Properties.Items.Clear()
            cboAceito.Properties.Items.AddRange(New String() {"S", "N"})
            Call CarregaTipoContatoCombo(cboTipoContato)
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Sub CriaEstruturagrdBanco()
        CriaColunaGridGeral(grdViewBanco, grdBanco, True, "Código", DevExpress.Utils.FormatType.Numeric, False, True, "", False)
        CriaColunaGridGeral(grdViewBanco, grdBanco, False, "Nome", DevExpress.Utils.FormatType.None, False, True, "", False)
        CriaColunaGridGeral(grdViewBanco, grdBanco, False, "Data Atualização", DevExpress.Utils.FormatType.DateTime, False, True, "", False)
        CriaColunaGridGeral(grdViewBanco, grdBanco, False, "Operador", DevExpress.Utils.FormatType.None, False, True, "", False)
    End Sub

    Sub CriaEstruturagrdContato()
        CriaColunaGridGeral(grdViewContatos, grdContatos, True, "id", DevExpress.Utils.FormatType.Numeric, False, True, "", False, False)
        For Each coluna As String In {"Nome", "Cargo Empresa", "Ddd", "Telefone", "Ramal", "Email", "Rede Social"}
            CriaColunaGridGeral(grdViewContatos, grdContatos, False, coluna, DevExpress.Utils.FormatType.None, False, True, "", False)
        Next
    End Sub

    Sub CarregaInformacoesgrdBanco()
        Try
            Banco.IdLojaCadastro = mdllicenca.Idloja
            grdBanco.DataSource = Banco.CarregaInformacoesGrid(False, False)
            grdViewBanco.BestFitColumns()
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Sub CarregaInformacoesgrdContato()
        Try
            Contato.IdLojaCadastro = mdllicenca.Idloja
            Contato.IdSetorCadastro = IIf(IsNumeric(txtCodigo.Text), txtCodigo.Text, "0")
            Contato.Setor = SetorCadastroContatos.BANCOS
            grdContatos.DataSource = Contato.CarregaInformacoesContato()
            grdViewContatos.BestFitColumns()
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ' The bank's fields from gw_banco.
    Sub CarregaInformacoesBanco(ByVal codigo As String)
        Try
            Dim t As DataTable = ConsultaMysqlParametros("select * from gw_banco where excluido=0 and idloja=@p0 and id=@p1", mdllicenca.Idloja, codigo)
            If t.Rows.Count = 0 Then Exit Sub
            Dim r As DataRow = t.Rows(0)
            txtNome.Text = r("nome_instituicao").ToString : txtAgencia.Text = r("agencia").ToString : txtAgenciaDigito.Text = r("agencia_digito").ToString
            txtConta.Text = r("conta").ToString : txtDigito.Text = r("digito_verificador").ToString : txtNomeCedente.Text = r("nome_cedente").ToString
            chkDesativado.Checked = r("desativado").ToString = "1" : chkCompartilhado.Checked = r("compartilhado").ToString = "1"
            chkPermitirVisualizarOrcamento.Checked = r("visualizar_orcamento").ToString = "1" : chkAplicacao.Checked = r("aplicacao").ToString = "1"
            chkAtivoBoleto.Checked = r("ativar_boleto").ToString = "1"
            txtCEP.Text = r("cep").ToString : txtEndereco.Text = r("endereco").ToString : txtNumero.Text = r("numero").ToString : txtComplemento.Text = r("complemento").ToString
            txtBairro.Text = r("bairro").ToString : txtCidade.Text = r("cidade").ToString : cboEstado.Text = r("estado").ToString : txtReferencia.Text = r("referencia").ToString
            txtSaldo.Text = FormataMoedaBrasil2CasasDecimais(If(IsNumeric(r("saldo")), CDbl(r("saldo")), 0)) : txtLimite.Text = FormataMoedaBrasil2CasasDecimais(If(IsNumeric(r("limite")), CDbl(r("limite")), 0))
            txtTaxa.Text = FormataMoedaBrasil2CasasDecimais(If(IsNumeric(r("taxa")), CDbl(r("taxa")), 0)) : txtTaxaMensal.Text = FormataMoedaBrasil2CasasDecimais(If(IsNumeric(r("taxa_mensal")), CDbl(r("taxa_mensal")), 0))
            txtPlano1Receitas.Text = r("plano1").ToString : txtPlano2Receitas.Text = r("plano2").ToString : txtPlano3Receitas.Text = r("plano3").ToString : txtPlano4Receitas.Text = r("plano4").ToString
            txtPlano1Despesas.Text = r("plano1_despesa").ToString : txtPlano2Despesas.Text = r("plano2_despesa").ToString
            txtPlano3Despesas.Text = r("plano3_despesa").ToString : txtPlano4Despesas.Text = r("plano4_despesa").ToString
            CalculaSaldo()
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Sub CalculaSaldo()
        txtSaldoLimite.Text = FormataMoedaBrasil2CasasDecimais(If(IsNumeric(txtSaldo.Text), CDbl(txtSaldo.Text), 0) + If(IsNumeric(txtLimite.Text), CDbl(txtLimite.Text), 0))
    End Sub

    Sub LimpaCampos(ByVal limparCodigo As Boolean)
        For Each campo As DevExpress.XtraEditors.TextEdit In {txtNome, txtAgencia, txtAgenciaDigito, txtConta, txtDigito, txtNomeCedente, txtCEP, txtEndereco, txtNumero, txtComplemento,
                                                             txtBairro, txtCidade, txtReferencia, txtSaldo, txtLimite, txtSaldoLimite, txtTaxa, txtTaxaMensal, txtPlano1Receitas, txtPlano2Receitas,
                                                             txtPlano3Receitas, txtPlano4Receitas, txtPlano1Despesas, txtPlano2Despesas, txtPlano3Despesas, txtPlano4Despesas, txtIdContato}
            campo.Text = ""
        Next
        For Each marca As DevExpress.XtraEditors.CheckEdit In {chkDesativado, chkCompartilhado, chkPermitirVisualizarOrcamento, chkAplicacao, chkAtivoBoleto}
            marca.Checked = False
        Next
        cboEstado.Text = ""
        If limparCodigo Then txtCodigo.Text = ""
        LimpaCamposContato()
        grdContatos.DataSource = Nothing
    End Sub

    Sub Novo()
        LimpaCampos(True)
        LimpaCamposCarteira()
        Tab_Banco.SelectedTabPage = Aba_Dados_Banco
        txtNome.Select()
    End Sub

    Sub Voltar()
        Me.Close()
    End Sub

    ' The contact's cargo, kept as one of the store's contact types.
    Sub GravarTipo()
        If cboTipoContato.Text <> "" AndAlso Not cboTipoContato.Properties.Items.Contains(cboTipoContato.Text) Then cboTipoContato.Properties.Items.Add(cboTipoContato.Text)
    End Sub

    ' Saves the bank; with vindoDaAba also the contact or the slip wallet the user is entering.
    Sub Gravar(ByVal vindoDaAba As Boolean)
        Try
            If Trim(txtNome.Text) = "" Then
                MsgBox("Necessário informar o nome da instituição,operação cancelada!", MsgBoxStyle.Critical, "Gw")
                Tab_Banco.SelectedTabPage = Aba_Dados_Banco
                txtNome.Focus()
                Exit Sub
            End If
            Dim valor = Function(t As DevExpress.XtraEditors.TextEdit) As Double
                            Return If(IsNumeric(t.Text), CDbl(t.Text), 0)
                        End Function
            Dim codigo As String = CadastroBanco(txtCodigo.Text, txtAgencia.Text, txtConta.Text, txtNome.Text, txtEndereco.Text, txtNumero.Text, txtComplemento.Text, txtReferencia.Text,
                                                 valor(txtLimite), valor(txtTaxa), txtCEP.Text, txtBairro.Text, txtCidade.Text, cboEstado.Text, cboEstado.Text, valor(txtTaxaMensal), 0,
                                                 IIf(chkDesativado.Checked, 1, 0), IIf(chkCompartilhado.Checked, 1, 0), IIf(chkAtivoBoleto.Checked, 1, 0), txtNomeCedente.Text,
                                                 txtMensagem1.Text, txtMensagem2.Text, txtMensagem3.Text, IIf(chkPermitirVisualizarOrcamento.Checked, 1, 0), valor(txtJurasMora), valor(txtMulta),
                                                 valor(txtProtestar), txtNomeCedente.Text, txtDigito.Text, txtPlano1Receitas.Text, txtPlano2Receitas.Text, txtPlano3Receitas.Text,
                                                 txtPlano4Receitas.Text, cboCarteira.Text, "", "", cboAceito.Text, cboEspDoc.Text, txtPlano1Despesas.Text, txtPlano2Despesas.Text,
                                                 txtPlano3Despesas.Text, txtPlano4Despesas.Text)
            If Not IsNumeric(codigo) Then Exit Sub
            ConsultaMysqlParametros("update gw_banco set agencia_digito=@p2,aplicacao=@p3" & IIf(IsNumeric(txtCodigo.Text), "", ",saldo=@p4") & " where idloja=@p0 and id=@p1",
                                    mdllicenca.Idloja, codigo, txtAgenciaDigito.Text, IIf(chkAplicacao.Checked, 1, 0), valor(txtSaldo))
            If vindoDaAba Then
                If txtNomeContato.Text <> "" Then
                    Contato.IdLojaCadastro = mdllicenca.Idloja
                    Contato.IdContato = IIf(IsNumeric(txtIdContato.Text), txtIdContato.Text, 0)
                    Contato.IdSetorCadastro = codigo
                    Contato.Setor = SetorCadastroContatos.BANCOS
                    Contato.Nome_Contato = txtNomeContato.Text : Contato.TipoContato = cboTipoContato.Text : Contato.DDD = txtDDContato.Text
                    Contato.Telefone = txtTelefone.Text : Contato.ramal = txtRamalContato.Text : Contato.Email = txtEmail.Text : Contato.RedeSocial = txtRedeSocialContato.Text
                    Contato.Gravar()
                    LimpaCamposContato()
                End If
                If txtDescricaoCarteira.Text <> "" And cboInstituicaoHomologadas.Text <> "" Then GravarCarteira(codigo)
            End If
            txtCodigo.Text = codigo
            CarregaInformacoesgrdBanco()
            CarregaInformacoesgrdContato()
            CarregaInformacoesCarteiraGrid()
            If Not vindoDaAba Then MsgBox("Operação concluída com sucesso!", MsgBoxStyle.Information, "Gw")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
        End Try
    End Sub

    ' The slip wallet on screen (replacing one of the same description) with the instructions ticked.
    Private Sub GravarCarteira(ByVal codigo As String)
        Dim existente As DataTable = ConsultaMysqlParametros("select id from gw_banco_carteira where excluido=0 and idloja=@p0 and id_banco=@p1 and descricao_carteira=@p2", mdllicenca.Idloja, codigo, txtDescricaoCarteira.Text)
        Dim idCarteira As String = CadastroCarteira(IIf(existente.Rows.Count > 0, existente.Rows(0)(0).ToString, ""), CInt(codigo), txtNome.Text, cboCarteira.Text, txtDescricaoCarteira.Text, "", "",
                                                    cboAceito.Text, Mid(cboEspDoc.Text, 1, 2), If(IsNumeric(txtJurasMora.Text), CDbl(txtJurasMora.Text), 0), If(IsNumeric(txtMulta.Text), CDbl(txtMulta.Text), 0), CInt(Val(txtProtestar.Text)), txtMensagem1.Text,
                                                    txtMensagem2.Text, txtMensagem3.Text, cboCarteira.Text)
        ConsultaMysqlParametros("update gw_banco_carteira set descricao_carteira=@p1,banco_homologado=@p2,especie_documento=@p3,codigo_cedente=@p4,idloja=@p5 where id=@p0",
                                idCarteira, txtDescricaoCarteira.Text, cboInstituicaoHomologadas.Text, cboEspDoc.Text, txtCodigoCedente.Text, mdllicenca.Idloja)
        ConsultaMysqlParametros("update gw_banco_carteira_instrucao set excluido=1 where excluido=0 and idloja=@p0 and descricao_carteira=@p1", mdllicenca.Idloja, txtDescricaoCarteira.Text)
        For i As Integer = 0 To grdViewInstrucoes.RowCount - 1
            If grdViewInstrucoes.GetRowCellValue(i, "Check").ToString = "1" Then
                ConsultaMysqlParametros("insert into gw_banco_carteira_instrucao (idloja,descricao_carteira,codigo_instrucao,descricao_instrucao) values (@p0,@p1,@p2,@p3)",
                                        mdllicenca.Idloja, txtDescricaoCarteira.Text, grdViewInstrucoes.GetRowCellValue(i, "Nº").ToString, grdViewInstrucoes.GetRowCellValue(i, "Descrição").ToString)
            End If
        Next
        LimpaCamposCarteira()
    End Sub

    ' Removes the bank on screen unless the cash book has moved on it.
    Sub Excluir()
        Try
            If Not IsNumeric(txtCodigo.Text) Then Exit Sub
            If ConsultaMysqlParametros("select id from gw_financeiro_livrocaixa where excluido=0 and id_banco=@p0 limit 1", txtCodigo.Text).Rows.Count > 0 Then
                MsgBox("Já existe movimentação para esse banco, operação cancelada.", MsgBoxStyle.Critical, "Gw")
                Exit Sub
            End If
            If MsgBox("Você confirma a exclusão do banco?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Gw") = MsgBoxResult.Yes Then
                ExcluirBanco(txtCodigo.Text, "Cadastro Banco")
                Novo()
                CarregaInformacoesgrdBanco()
            End If
        Catch ex As Exception
            MdErroGeral.GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    Sub Imprimir()
        Dim relatorio As New cls_relatorio_bancos With {.idlojaCadastro = mdllicenca.Idloja, .OpcaoFiltro = "0", .LojaPesquisa = "idloja='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(mdllicenca.Idloja & "") & "'"}
        relatorio.CarregaImpressaoBancos(mdllicenca.NomeFantasia)
    End Sub
End Class
