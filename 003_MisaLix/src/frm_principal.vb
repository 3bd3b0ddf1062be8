' Declares fields for a partial DevExpress XtraForm: ribbon pages, page groups, buttons, submenus,
' static items and a status bar, plus three private working fields. The ribbon fields are
' WithEvents, so event handlers elsewhere in the same partial class can attach to them with
' Handles clauses. The designer-generated attribute marks this half as owned by the Windows Forms
' designer. Hand edits to the control list must stay consistent with the matching
' InitializeComponent code, or the designer may rewrite or reject them.
Imports DevExpress.XtraCharts
Imports DevExpress.XtraEditors
Imports ACBrNFe
Imports ACBrNFe.Classes
Imports System.Deployment.Application
Imports System.Windows.Forms
Imports Newtonsoft.Json
Imports MisaLix.cls_pdv_comunicacao

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_principal
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each WithEvents field lets a method with a Handles clause bind to its events. Reassigning
    ''' the field moves those handlers to the new object. Friend scope lets any code in the same
    ''' assembly reach these controls.
    ''' </summary>
    Friend WithEvents ist As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem27 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem8 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem28 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup8 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem29 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem30 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem31 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem32 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem9 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem33 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem34 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem35 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarStaticItem shows text in the bar but raises no button click. Anything it displays must
    ''' be written to its Caption from code.
    ''' </summary>
    Friend WithEvents lblVersao As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RibbonStatusBar2 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    Friend WithEvents BarSubItem10 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents RibbonPageGroup9 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarSubItem11 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem37 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem38 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem36 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem39 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem12 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem40 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem41 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem42 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem43 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A RibbonPage is a ribbon tab. The RibbonPageGroup fields declared here must be added to a
    ''' page's Groups collection before their buttons appear.
    ''' </summary>
    Friend WithEvents mnuGwSistema As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents btnControleLicenca As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup10 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem45 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem46 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem47 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem48 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem49 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem50 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem51 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem52 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem53 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem54 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A static item like this one carries text only. Removing it here also requires removing every
    ''' reference to it in the designer code.
    ''' </summary>
    Friend WithEvents BarStaticItem4 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarButtonItem55 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOrcamentoTransferencia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup12 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnLancamentoReceitaDespesa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoReceitaDespesas As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnCadastroFinanceiroDepartamento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup13 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnOrcamentoGestor As DevExpress.XtraBars.BarButtonItem

#Region "Variáveis"
    ''' <summary>
    ''' Created in Load; the menu handlers place their screens through it.
    ''' </summary>
    Private Utilitario As cls_utilitarios
    ''' <summary>
    ''' Like the other private fields, this starts as Nothing. Any use before assignment raises a
    ''' NullReferenceException.
    ''' </summary>
    Private informacoes As cls_informacoes_alertas
    ''' <summary>
    ''' This DataTable has no initializer, so it stays Nothing until some code assigns a table.
    ''' Readers must check for Nothing before touching Rows or Columns.
    ''' </summary>
    Private dtDadosVendaProduto As DataTable
#End Region

End Class
