Imports DevExpress.XtraEditors

''' <summary>
''' Goods requisitions report: the finished requisitions of the stores ticked in the period, one
''' line per product with its type (exit to another sector, consumption, loss), the sectors, the
''' quantity and its cost; all types or one.
''' </summary>
Public Class frm_relatorio_estoque_requisicao_mercadoria
    Inherits frm_relatorio_padrao

    Friend cboTipo As New ComboBoxEdit With {.Width = 150}

    Public Sub New()
        MyBase.New("Relatório de Requisição de Mercadoria", True)
        Name = "frm_relatorio_estoque_requisicao_mercadoria"
        ColunaGrupo = "Nº Requisição"
        ColunasMoeda = {"Total"}
        cboTipo.Properties.Items.AddRange(New Object() {"TODAS", "SAIDA", "CONSUMO", "PERDA"})
        cboTipo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cboTipo.SelectedIndex = 0
        Dim quadro As New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .AutoSize = True}
        quadro.Controls.Add(New LabelControl With {.Text = "Tipo"})
        quadro.Controls.Add(cboTipo)
        pnlFiltro.Controls.Add(quadro)
    End Sub

    Protected Overrides Function Consulta() As DataTable
        Dim tipo As String = IIf(cboTipo.Text = "" Or cboTipo.Text = "TODAS", "", " and r.tipo_operacao=@p2")
        Return ConsultaLojas(
            "select r.numero_requisicao as `Nº Requisição`,r.data_base as `Data`,coalesce(e.fantasia,r.idloja) as Loja,r.tipo_operacao as Tipo,r.setor_origem as `Setor Saída`," &
            "if(r.tipo_operacao='SAIDA',r.setor_destino,r.setor_consumo) as `Setor Destino`,r.codigo_produto as `Código`,r.descricao_produto as `Descrição`,r.qtd_total as Qtd," &
            "r.und_venda as Und,r.preco_compra as `Preço Compra`,r.qtd_total*r.preco_compra/r.fator as Total,r.nome_operador as Operador,r.nome_operadorsolicitante as Solicitante " &
            "from gw_requisicaolancamento r left join gw_empresasatende e on e.idloja=r.idloja " &
            "where r.excluido=0 and r.finalizado=1 and r.data_base between @p0 and @p1" & tipo & " and r.idloja {lojas} order by r.numero_requisicao,r.descricao_produto",
            Inicio, Fim, cboTipo.Text)
    End Function

End Class
