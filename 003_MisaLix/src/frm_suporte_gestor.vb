' Declares part of a DevExpress XtraForm: its layout items, ribbon buttons and groups, a search
' combo box, a grid with its view, a memo editor and a picture box, plus one operator field and
' the constructor. Every control is a WithEvents field, so any method of the class can attach to
' its events with a Handles clause. The constructor creates the controls first and only then calls
' CriaGrid.
Imports GwCadastro
Imports GwEstoque
Imports MeltaNo
Imports GwUtil
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports System.Net.Mail
Imports MeltaNo.F_VENDAS
Imports GwConfiguracao
Imports OpenFileDialog = System.Windows.Forms.OpenFileDialog

Partial Public Class frm_suporte_gestor
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Friend makes these controls reachable from anywhere in the assembly, not just from this
    ''' form.
    ''' </summary>
    Friend WithEvents cboOpcaoProcura As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDataInicial As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciDataFinal As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciCriterioProcura As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem18 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem19 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnImprimirPesquisa As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grdControlFeedBack As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewFeedBack As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem15 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnEnviarFeedBack As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoEnviarFeedBack As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnVerificaFeedBack As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoVerificaFeedBack As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents txtFeedBack As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlItem16 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnRemoverLista As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents grupoRemoverDaLista As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    ''' <summary>
    ''' Unlike the other fields, this is a plain Windows Forms control rather than a DevExpress one.
    ''' </summary>
    Friend WithEvents pictureNivelAtendimento As PictureBox
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' The constructor does not set this field, so it stays Nothing until some other member assigns
    ''' it.
    ''' </summary>
    Private operadores As cls_cadastro_operadores

    Public Sub New()
        Me.InitializeComponent()
        ' This runs after InitializeComponent so that the control fields CriaGrid may touch
        ' already exist; in the reverse order they would still be Nothing.
        Me.CriaGrid()
    End Sub
End Class
