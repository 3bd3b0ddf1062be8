' Declares the controls of a DevExpress XtraForm and its constructor. The fields are text, combo,
' date and memo editors, labels, layout items, a Windows Forms timer and ribbon buttons. Because
' they are declared WithEvents, any Handles clause that names one of them takes effect only when
' InitializeComponent assigns that field. Code that touches these fields therefore needs to run
' after the constructor has called InitializeComponent.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraCharts
Imports GMap.NET.MapProviders
Imports GMap.NET
Imports GMap.NET.WindowsForms
Imports GMap.NET.WindowsForms.Markers
Imports System.Math
Imports System.Xml.Serialization
Imports System.Threading
Imports System.ComponentModel

Partial Public Class frm_vendas_delivery
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Editors that take typed input. WithEvents lets handlers attach through Handles clauses, and
    ''' a field stays Nothing until InitializeComponent creates and assigns its control.
    ''' </summary>
    Friend WithEvents txtcep As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtobs As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtsobrenome As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtnome As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtddd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmbSexo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtemail As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' Labels are display-only controls, so their text can only be changed from code, never by the
    ''' user.
    ''' </summary>
    Friend WithEvents lblTempoMedio As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDistancia As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnAdicionaTelefone As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblTotalPedidos As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFidelidade As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dtpDataAniversao As DevExpress.XtraEditors.DateEdit
    Friend WithEvents txtCidade As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' A MemoEdit is a multi-line editor, unlike the single-line TextEdit fields around it;
    ''' layStatusSat is its own layout item.
    ''' </summary>
    Friend WithEvents txtstatussat As DevExpress.XtraEditors.MemoEdit
    ''' <summary>
    ''' A LayoutControlItem places one control inside the form's LayoutControl, and setting its
    ''' visibility also hides or shows the control it hosts.
    ''' </summary>
    Friend WithEvents layStatusSat As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lbldescricaoproduto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtcodigo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtqtd As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblunidade As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblunitario As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' These layout items and groups only arrange the controls. Renaming or removing one means
    ''' changing the designer code that builds the layout as well.
    ''' </summary>
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem25 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem20 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgDataAniversario As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem23 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem24 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem26 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem27 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtObsProduto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lciObsProduto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblSaldoPendura As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lycSaldoPendura As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, so its handler can update the
    ''' controls directly without Invoke.
    ''' </summary>
    Friend WithEvents tmrPedidos As System.Windows.Forms.Timer
    Friend WithEvents lblTabelaPreco As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciTabelaPreco As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Each ribbon button is paired with its own RibbonPageGroup, declared on the next line.
    ''' </summary>
    Friend WithEvents btnSelecionaTabela As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoSelecionaTabela As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnLimparTabela As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoLimpaTabela As DevExpress.XtraBars.Ribbon.RibbonPageGroup

    ''' <summary>
    ''' Sets MudancaModulo before the designer builds any controls.
    ''' </summary>
    Public Sub New()
        ' The assignment comes first so that any handler triggered while InitializeComponent sets
        ' control properties already sees False; placing it after that call would leave those
        ' early events reading the earlier value.
        MudancaModulo = False
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

End Class
