Imports DevExpress.XtraEditors

''' <summary>
''' Stock position report: on the date chosen, the balance of every product in every stock sector
''' of the stores ticked (the newest movement on or before that date), in purchase and sale units
''' with its value; all products, only those with stock, or only those without.
''' </summary>
Public Class frm_relatorio_estoque_posicao
    Inherits frm_relatorio_padrao

    Friend dtpPosicao As New DateEdit With {.Width = 100}
    Friend cboProdutos As New ComboBoxEdit With {.Width = 200}

    Public Sub New()
        MyBase.New("Relatório de Posição de Estoque", False)
        Name = "frm_relatorio_estoque_posicao"
        ColunaGrupo = "Loja"
        ColunasMoeda = {"Valor Estoque"}
        cboProdutos.Properties.Items.AddRange(New Object() {"TODOS OS PRODUTOS", "SOMENTE COM ESTOQUE", "SOMENTE SEM ESTOQUE"})
        cboProdutos.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        cboProdutos.SelectedIndex = 0
        dtpPosicao.EditValue = Date.Now.Date
        For Each filtro In {New With {.Titulo = "Data", .Controle = CType(dtpPosicao, Control)}, New With {.Titulo = "Produtos", .Controle = CType(cboProdutos, Control)}}
            Dim quadro As New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .AutoSize = True}
            quadro.Controls.Add(New LabelControl With {.Text = filtro.Titulo})
            quadro.Controls.Add(filtro.Controle)
            pnlFiltro.Controls.Add(quadro)
        Next
    End Sub

    Protected Overrides Function Consulta() As DataTable
        Dim data As Date = IIf(IsDate(dtpPosicao.EditValue), dtpPosicao.EditValue, Date.Now.Date)
        Dim saldo As String = ""
        If cboProdutos.Text = "SOMENTE COM ESTOQUE" Then saldo = " having max(h.estoque_fator_compra_atual)>0"
        If cboProdutos.Text = "SOMENTE SEM ESTOQUE" Then saldo = " having max(h.estoque_fator_compra_atual)<=0"
        Return ConsultaLojas(
            "select coalesce(e.fantasia,h.idloja) as Loja,h.setor_estoque as Setor,h.codigo_produto as `Código`,h.descricao as `Descrição`,h.grupo as Grupo,h.subgrupo as SubGrupo," &
            "h.und_compra as `Und. Compra`,max(h.estoque_fator_compra_atual) as `Qtd. Compra`,h.und_venda as `Und. Venda`,max(h.estoque_fator_venda_atual) as `Qtd. Venda`,max(h.valor_estoque) as `Valor Estoque` " &
            "from gw_historico_estoque h join (select max(id) as id from gw_historico_estoque where data<=@p0 and idloja {lojas} group by idloja,setor_estoque,codigo_produto) u on u.id=h.id " &
            "left join gw_empresasatende e on e.idloja=h.idloja group by h.id" & saldo & " order by Loja,Setor,h.descricao", CDate(data).Date)
    End Function

End Class
