' Declares fields of a DevExpress ribbon form built around a scheduler calendar, with ribbon
' buttons for going back, printing and opening or saving the schedule, plus layout slots for the
' calendar and delivery details. The constructor runs InitializeComponent, and Dispose releases
' the component container before the base form is torn down.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Math
Imports System.Drawing.Color

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_compras_entrega
    Inherits DevExpress.XtraEditors.XtraForm

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses follow whichever control is assigned to each field.
    ''' </summary>
    Friend WithEvents layoutControlItemCalendario As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutControlItemDadosEntrega As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnAtualizaOpcaoVisualizacao As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnVoltar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnImprimirCalendario As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents FormAssistant1 As DevExpress.XtraBars.FormAssistant
    Friend WithEvents DefaultLookAndFeel1 As DevExpress.LookAndFeel.DefaultLookAndFeel
    Friend WithEvents OpenScheduleItem1 As DevExpress.XtraScheduler.UI.OpenScheduleItem
    Friend WithEvents SaveScheduleItem1 As DevExpress.XtraScheduler.UI.SaveScheduleItem
    Friend WithEvents PrintPreviewItem1 As DevExpress.XtraScheduler.UI.PrintPreviewItem
    Friend WithEvents PrintItem1 As DevExpress.XtraScheduler.UI.PrintItem
    Friend WithEvents PrintPageSetupItem1 As DevExpress.XtraScheduler.UI.PrintPageSetupItem
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem

    ''' <summary>
    ''' CLASSE CALENDÁRIO ENTREGA
    ''' </summary>
    ''' <remarks></remarks>
    Dim vDataPrevisao As Date
    ''' <summary>
    ''' Date fields start at Date.MinValue and the Boolean at False until code assigns them.
    ''' </summary>
    Dim ImpressaoCalendario As Boolean
    Dim DataInicio As Date
    Dim TipoCalendario As String = ""

    ''' <summary>
    ''' InitializeComponent runs first so the WithEvents fields hold controls before any handler can
    ''' fire.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when the designer created no containered components, so the
            ' guard prevents a NullReferenceException.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is disposed even if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
