' Declares the designer half of a DevExpress ribbon form: it holds the ribbon buttons, sub-menus,
' page groups and layout items as fields, and it releases the component container when the form is
' disposed. The constructor runs InitializeComponent to build the controls. Three helper-class
' fields and a title string hold state shared with the rest of the partial class.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_gw_controle_sistema
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form is still disposed even if disposing the
        ' component container throws.
        Try
            ' Managed components are released only on an explicit Dispose call (disposing = True)
            ' and only when a container exists. On the finalizer path this step is skipped.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring these as WithEvents lets handlers attach to the ribbon and layout items through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents btnContrairGrupos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup7 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup8 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents grupoLatitude As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnLatitudeSelecionado As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnLatitudeTodos As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents aba_ocorrencia As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtOcorrencia As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnLicencaEcommerce As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoEcommerce As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnSatContingencia As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnAtivarSatContingencia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDesativaSatContingencia As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents gruSatContingencia As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnGerencialAtivar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnGerencialDesativar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoModoGerencial As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarSubItem3 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnNfeAtivar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNfeDesativar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNfeSomente As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoNfe As DevExpress.XtraBars.Ribbon.RibbonPageGroup

    ''' <summary>
    ''' These are declared without New, so each holds Nothing until it is assigned. Any member
    ''' access before that throws a NullReferenceException.
    ''' </summary>
    Dim clientes As cls_cadastro_cliente
    Dim licenca As cls_gw_sistema_gestor
    Dim utilitarios As cls_utilitarios

    Dim tituloRelatorioAnalise As String = ""

    ''' <summary>
    ''' InitializeComponent runs first, so the WithEvents fields are set before anything else uses
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
