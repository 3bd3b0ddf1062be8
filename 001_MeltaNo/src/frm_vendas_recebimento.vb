' Declares the controls of a DevExpress ribbon form that the Windows Forms designer manages, plus
' a few private data fields, and overrides Dispose so that components held by the designer are
' released with the form. Every control field is declared WithEvents, so handlers in this class
' can bind to them through Handles clauses. Because the fields are Friend, other code in the
' assembly can reach them too. The private data fields have no initializers, so they stay Nothing
' until code in this class assigns them.
Imports IcBoxClassLibrary
Imports Newtonsoft.Json
Imports MySql.Data.MySqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_vendas_recebimento
    Inherits DevExpress.XtraEditors.XtraForm

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base XtraForm teardown run even if releasing the container
        ' throws, so a failing child component does not stop the form's own cleanup.
        Try
            ' Only the explicit-dispose path, where disposing is True, touches components, because
            ' managed objects may already be gone when the call comes from a finalizer. The
            ' Nothing check covers a form whose container was never created.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container releases every component added to it in one call, so the
                ' fields do not have to be disposed one by one.
                components.Dispose()
            End If
        Finally
            ' Called last so that the base class releases the window and its controls after this
            ' class's own resources.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' FormAssistant and DefaultLookAndFeel are DevExpress components, not visible controls.
    ''' DefaultLookAndFeel supplies default skin settings to DevExpress controls that do not set
    ''' their own.
    ''' </summary>
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents RibbonControl1 As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents RibbonPage1 As DevExpress.XtraBars.Ribbon.RibbonPage
    ''' <summary>
    ''' The ribbon items are numbered rather than named, so the Handles clause on each handler is
    ''' what ties a button to its action.
    ''' </summary>
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnRecebimento As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup8 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem9 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup9 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RibbonStatusBar1 As DevExpress.XtraBars.Ribbon.RibbonStatusBar
    ''' <summary>
    ''' These grid fields are typed as MeltaNo.DXSample grid classes, not the stock DevExpress ones,
    ''' so any code reaching them through these fields sees those declared types.
    ''' </summary>
    Friend WithEvents gdcFormaPagamento As MeltaNo.DXSample.MyGridControl
    ''' <summary>
    ''' In the DevExpress grid model the control only hosts a view, and rows, columns and focus are
    ''' handled through the view. These fields therefore keep both the controls and their views.
    ''' </summary>
    Friend WithEvents gdvFormaPagamento As MeltaNo.DXSample.MyGridView
    Friend WithEvents gdclancado As MeltaNo.DXSample.MyGridControl
    Friend WithEvents gdvlancado As MeltaNo.DXSample.MyGridView
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' TextEdit fields expose their input as Text or EditValue, so any numeric use of these editors
    ''' needs a conversion from that value first.
    ''' </summary>
    Friend WithEvents txtNumeroPessoas As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtIdentificacao As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbltextopedido As System.Windows.Forms.Label
    Friend WithEvents txtNumeroPedido As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtvalor As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PanelControl2 As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' btnlancaforma is a CheckButton, so unlike the SimpleButton fields it keeps a pressed or
    ''' released state between clicks that code can read.
    ''' </summary>
    Friend WithEvents btnlancaforma As DevExpress.XtraEditors.CheckButton
    Friend WithEvents SimpleButton13 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton12 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents prgbarra As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents txttelefone As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblnomecliente As System.Windows.Forms.Label
    Friend WithEvents btnProcuraCliente As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCarrefaValor As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem11 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem12 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' The summary values use DevExpress LabelControl while the captions above use plain WinForms
    ''' Label. The two groups therefore differ in their properties; Appearance settings exist only
    ''' on LabelControl.
    ''' </summary>
    Friend WithEvents lbltotalproduto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents lbldesconto As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblacrescimo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblservico As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbltotal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbltroco As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lbltotalrecebimento As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' grdControlCartao and grdViewCartao use the stock DevExpress grid types, unlike the other two
    ''' grids, so anything the MyGrid classes add does not apply here.
    ''' </summary>
    Friend WithEvents grdControlCartao As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewCartao As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarButtonItem13 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup4 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents txtentregador As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbltextoentregador As System.Windows.Forms.Label
    Friend WithEvents BarButtonItem14 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup5 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents lblingresso As System.Windows.Forms.Label
    ''' <summary>
    ''' cmbIngresso is a standard WinForms ComboBox among DevExpress editors. It uses WinForms
    ''' members such as SelectedItem and SelectedIndexChanged, not the DevExpress EditValue API.
    ''' </summary>
    Friend WithEvents cmbIngresso As System.Windows.Forms.ComboBox
    Friend WithEvents BarButtonItem15 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup6 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnDivisaoCupom As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoDivisaoCupom As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnEmissaoModelo2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents pgModeloNota2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup

#Region "|DECLARACOES|"

    'VARIAVEIS GLOBAIS

    Private DadosCartao As DataTable

    'OBJETOS GLOBAIS
    ''' <summary>
    ''' Nothing until assigned elsewhere. Any member call on it before that fails.
    ''' </summary>
    Private delivery As cls_delivery_pedidos

    'Classes de dados Globais
    Private clientes As cls_clientes

    ''' <summary>
    ''' The clientes, vendas and DadosCartao fields have no initializer either, so they share that
    ''' Nothing starting state. Being Private, they can only be assigned from within this class.
    ''' </summary>
    Private vendas As cls_vendas

#End Region

End Class
