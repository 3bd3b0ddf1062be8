' Partial form class that declares the designer's ribbon buttons, page groups, layout items and
' editors, together with the form's own state: helper class instances, NTwain scanning objects,
' and public strings for an archive, drawer, folder and document location and their search
' counterparts. The constructor builds the controls, and Dispose releases the designer container
' before the base form.
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors
Imports MisaLix.cls_insersao_arquivo_digital
Imports System.ComponentModel
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraPdfViewer
Imports DevExpress.XtraLayout
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTab
Imports MisaLix.GuardiaoImagemPDF
Imports Microsoft.VisualBasic.PowerPacks
Imports Microsoft.Win32
Imports NTwain
Imports NTwain.Data
Imports DevExpress.Images
Imports DevExpress.XtraGrid
Imports MisaLix.cls_gerenciador_arquivo
Imports MisaLix.cls_gerenciador_gaveta
Imports MisaLix.cls_gerenciador_pasta
Imports MisaLix.cls_gerenciador_documento
Imports iTextSharp.text
Imports System.Net.Mail
Imports MisaLix.clsEMAIL
Imports System.Net.Mime

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_inserir_arquivo
    Inherits DevExpress.XtraEditors.XtraForm

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers in this partial class attach through Handles clauses, and each
    ''' field stays Nothing until InitializeComponent assigns it.
    ''' </summary>
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnImprimir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgImprimir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents recPesquisaArquivo As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnExcluir As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgExcluir As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents cmbPesquisarData As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents btnEnviarEmail As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgEnviarEmail As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents btnAlterar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rpgAlterar As DevExpress.XtraBars.Ribbon.RibbonPageGroup

    Private InsersaoArquivoDigital As cls_insersao_arquivo_digital
    Private utilitarios As cls_utilitarios
    Private CadastroArquivoDigital As cls_cadastro_arquivo_digital
    Dim vErro As Integer
    Dim textoImg As RichEditControl

    ''' <summary>
    ''' The TWAIN identity, session and data source all start as Nothing, and twainJaFoiInicializado
    ''' starts False, so the form holds no scanner session until they are assigned.
    ''' </summary>
    Dim appId As TWIdentity = Nothing
    Dim twain As TwainSession = Nothing

    Dim twainJaFoiInicializado As Boolean = False

    Dim scanner As DataSource = Nothing

    Private NomeImagem As String

    ''' <summary>
    ''' Any code holding the form instance can read and write these Public fields, and the Pesquisa
    ''' set is kept apart from the plain set so the two locations can differ.
    ''' </summary>
    Public Arquivo As String
    Public Gaveta As String
    Public Pasta As String
    Public Documento As String
    Public ArquivoPesquisa As String
    Public GavetaPesquisa As String
    Public PastaPesquisa As String
    Public DocumentoPesquisa As String
    Public pdfImprimir As String

    ''' <summary>
    ''' InitializeComponent has to run first because no control field is usable before it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components is Nothing when no designer component needed the container, and disposing
            ' is False on the finalizer path.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally ensures the base form's cleanup runs even if disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
