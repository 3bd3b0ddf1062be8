' Declares the designer side of a DevExpress XtraForm. The constructor calls InitializeComponent,
' and Dispose releases the designer's components container before handing off to the base form.
' The WithEvents fields expose text editors, a button, a label, a bar item and the layout items
' that place them, so handlers can bind to them by name.
Imports DevExpress.XtraGrid
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_revenda
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if releasing the container throws.
        Try
            ' The check skips the call when components is Nothing, and when disposing is False the
            ' managed container is left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtPlano2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup7 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcitxtPlano2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcitxtPlano3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcitxtPlano4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem22 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtTelefoneContato As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDDDContato As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lcitxtDDDContato As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcitxtTelefoneContato As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnCargoEmpresa As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblLatLong As System.Windows.Forms.Label
    Friend WithEvents lcilblLatLong As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblEmpresa As DevExpress.XtraBars.BarStaticItem

    ''' <summary>
    ''' Dim makes these fields Private, and they stay Nothing until assigned.
    ''' </summary>
    Dim revenda As cls_revenda
    Dim cadastroContato As cls_cadastro_contato
    Dim cadastroCliente As cls_cadastro_cliente
    Dim utilitarios As cls_utilitarios

End Class
