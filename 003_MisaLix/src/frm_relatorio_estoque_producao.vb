Imports DevExpress.XtraEditors

''' <summary>
''' Production report: the finished productions of the stores ticked in the period; the products
''' made (with quantity and sectors) or the inputs they consumed (with cost).
''' </summary>
Public Class frm_relatorio_estoque_producao
    Inherits frm_relatorio_padrao

    Friend cboListar As New ComboBoxEdit With {.Width = 180}

    Public Sub New()
        MyBase.New("Relatório de Produção", True)
        Name = "frm_relatorio_estoque_producao"
        ColunaGrupo = "Nº Produção"
        cboListar.Properties.Items.AddRange(New Object() {"PRODUTOS PRODUZIDOS", "INSUMOS CONSUMIDOS"})
        cboListar.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cboListar.SelectedIndex = 0
        Dim quadro As New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .AutoSize = True}
        quadro.Controls.Add(New LabelControl With {.Text = "Listar"})
        quadro.Controls.Add(cboListar)
        pnlFiltro.Controls.Add(quadro)
    End Sub

    Protected Overrides Function Consulta() As DataTable
        ColunasMoeda = IIf(cboListar.Text = "INSUMOS CONSUMIDOS", New String() {"Custo Total"}, New String() {})
        If cboListar.Text = "INSUMOS CONSUMIDOS" Then
            Return ConsultaLojas(
                "select i.numero_producao as `Nº Produção`,i.data_base as `Data`,coalesce(e.fantasia,i.idloja) as Loja,i.codigo_produto_principal as `Produto Produzido`,i.codigo_produto as `Código`," &
                "i.descricao_produto as `Descrição`,i.qtd as Qtd,i.und as Und,i.unitario as `Custo Unitário`,i.custo as `Custo Total`,i.setor_origem as `Setor Saída`,i.nome_operador as Operador " &
                "from gw_estoque_producaoinsumos i left join gw_empresasatende e on e.idloja=i.idloja " &
                "where i.finalizado=1 and i.data_base between @p0 and @p1 and i.idloja {lojas} order by i.numero_producao,i.descricao_produto", Inicio, Fim)
        End If
        Return ConsultaLojas(
            "select p.numero_producao as `Nº Produção`,p.data_base as `Data`,coalesce(e.fantasia,p.idloja) as Loja,p.codigo_produto as `Código`,p.descricao_produto as `Descrição`," &
            "p.qtd as Qtd,p.und as Und,p.setor_origem as `Setor Saída`,p.setor_destino as `Setor Entrada`,p.validade as Validade,p.nome_operador as Operador " &
            "from gw_estoque_producao p left join gw_empresasatende e on e.idloja=p.idloja " &
            "where p.excluido=0 and p.finalizado=1 and p.data_base between @p0 and @p1 and p.idloja {lojas} order by p.numero_producao,p.descricao_produto", Inicio, Fim)
    End Function

End Class
