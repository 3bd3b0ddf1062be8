' Declares part of a DevExpress XtraForm, holding ribbon pages, groups, bar buttons, static bar
' items, a timer and a text box as Friend WithEvents fields, so their events can be bound with
' Handles clauses in any part of the class, plus private fields typed by the cls_ classes and by
' simple counters.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_vendas_balcao
    Inherits DevExpress.XtraEditors.XtraForm

    'Exigido pelo Windows Form Designer

    Friend WithEvents BarButtonItem31 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup43 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents tmrSat As Timer
    Friend WithEvents txtstatusSat As TextBox
    Friend WithEvents btnImpressaoProdutosComValor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImpressaoProdutosSemValor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPage6 As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents RibbonPageGroup44 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup45 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnImpressaoOperadores As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImpressaoObs As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup46 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup47 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblNumeroCaixa As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnImprimirResumo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup48 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnImprimirResumoMesa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup49 As DevExpress.XtraBars.Ribbon.RibbonPageGroup

    ''' <summary>
    ''' Class-level Dim fields are Private, so these are visible only within this partial class, and
    ''' reference fields stay Nothing until assigned.
    ''' </summary>
    Dim impressao As cls_impressao_cadastro
    ''' <summary>
    ''' A String field starts as Nothing.
    ''' </summary>
    Dim StrCodigoBarras As String

    ''' <summary>
    ''' The single As clause types both names as Long, and each starts at 0.
    ''' </summary>
    Dim ValorBarraCategorias, ValorBarraProduto As Long

    Dim totalPorPaginaProdutos As Integer

    Dim cadastroProduto As cls_cadastro_produtos

    Dim vendas As cls_vendas

End Class
