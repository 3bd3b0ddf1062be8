''' <summary>
''' The suppliers of the store (gw_fornecedores), active or deleted: the list, and for one supplier
''' the rows of each detail table the screen shows below it (address, fiscal data, finance,
''' contacts, notes), and the printed report.
''' </summary>
Public Class cls_relatorio_fornecedores
    Public Property idlojaCadastro As String
    Public Property OpcaoFiltro As String

    Public Sub CarregaCombo(ByVal Combo As ComboBox)
        Combo.Items.Clear()
        Combo.Items.Add("ATIVO")
        Combo.Items.Add("EXCLUÍDO")
        Combo.Text = "ATIVO"
    End Sub

    Public Function CarregaListaFornecedores() As DataTable
        Dim tabela As DataTable = ConsultaMysqlParametros("select codigo as `Código`,tipo_fornecedor as `Tipo`,fantasia as `Nome/Fantasia`,razao as `Sobrenome/Razão`,ramo as `Ramo Atividade`," &
                                                          "dddfixo_empresa as `DDD Tel.`,telefone_empresa as `Tel. Fixo`,email_empresa as `E-mail`,if(desativado=1,'SIM','NÃO') as `Desativado` " &
                                                          "from gw_fornecedores where excluido=@p0 and idloja=@p1 order by codigo", OpcaoFiltro, idlojaCadastro)
        tabela.TableName = "Fornecedores"
        Return tabela
    End Function

    ''' <summary>
    ''' Adds to the table, in its column order, the values of the supplier's columns given.
    ''' </summary>
    Private Function Detalhe(ByVal tabela As DataTable, ByVal codigo As Object, ByVal ParamArray colunas() As String) As DataTable
        For Each linha As DataRow In ConsultaMysqlParametros("select codigo," & String.Join(",", colunas) & " from gw_fornecedores where excluido=@p0 and idloja=@p1 and codigo=@p2", OpcaoFiltro, idlojaCadastro, codigo).Rows
            tabela.Rows.Add(linha.ItemArray)
        Next
        Return tabela
    End Function

    Public Function CarregaListaEndereco(ByVal tabela As DataTable, ByVal codigo As Object) As DataTable
        Return Detalhe(tabela, codigo, "cep", "endereco", "numero", "complemento", "referencia", "bairro", "cidade", "estado")
    End Function

    Public Function CarregaListaFiscal(ByVal tabela As DataTable, ByVal codigo As Object) As DataTable
        Return Detalhe(tabela, codigo, "cnpj", "ie", "inscricao_municipal", "ins_est_sub_trib")
    End Function

    Public Function CarregaListaFinanceiro(ByVal tabela As DataTable, ByVal codigo As Object) As DataTable
        Return Detalhe(tabela, codigo, "plano1", "plano2", "plano3", "plano4", "dias_pagamento", "prazo_entrega", "minimo_entrega")
    End Function

    Public Function CarregaListaContatoVendedor(ByVal tabela As DataTable, ByVal codigo As Object) As DataTable
        Return Detalhe(tabela, codigo, "contato_compras", "dddfixovendedor", "telefone_compras", "ramal_compras", "dddcelularvendedor", "celuarvendedor", "email_compras")
    End Function

    Public Function CarregaListaContatoFinanceiro(ByVal tabela As DataTable, ByVal codigo As Object) As DataTable
        Return Detalhe(tabela, codigo, "contato_financeiro", "dddfixofinanceiro", "telefone_financeiro", "ramal_financeiro", "dddcelularfinanceiro", "celularfinanceiro", "email_financeiro")
    End Function

    Public Function CarregaListaObservacao(ByVal tabela As DataTable, ByVal codigo As Object) As DataTable
        Return Detalhe(tabela, codigo, "site", "obs")
    End Function

    ''' <summary>
    ''' Shows the suppliers' report of the store.
    ''' </summary>
    Public Sub CarregaImpressaoFornecedores(ByVal nomeEmpresa As String)
        Dim relatorio As New rpt_cadastro_fornecedores_novo
        relatorio.Gw_fornecedoresTableAdapter.Excluido = OpcaoFiltro
        relatorio.Gw_fornecedoresTableAdapter.Fill(relatorio.DtFornecedoresNew1.gw_fornecedores)
        relatorio.ShowRibbonPreviewDialog()
    End Sub
End Class
