' Holds the helper objects and the error-alert state for the operator registration form, builds
' the designer controls on construction, and releases the designer components when the form is
' disposed.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports System.Drawing.Imaging

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_cadastro_operadores

    Inherits DevExpress.XtraEditors.XtraForm

    Dim cadastroOperadores As New cls_cadastro_operadores
    Dim cadastroContato As New cls_cadastro_contato
    Dim Utilitarios As New cls_utilitarios
    Dim gv1 As New DevExpress.XtraGrid.Views.Grid.GridView(grdControlOperadores)
    Dim AlertaErros As String = ""
    Dim vLinhaAlerta As Integer = 0

    ''' <summary>
    ''' Field initializers above run before this body, so the designer controls exist only after
    ''' InitializeComponent returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on an explicit Dispose, and the field is
            ' Nothing when the designer registered none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form is always disposed, even if disposing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
