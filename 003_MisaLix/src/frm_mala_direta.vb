' Partial, designer-generated half of the frm_mala_direta DevExpress form. It declares the ribbon
' buttons, nav bar groups, editors and the company grid as Friend WithEvents fields, so any
' Handles clauses bind when InitializeComponent assigns them. It also holds private state for the
' form: filter strings, counters kept as Double, SMTP and sender settings, a send-type code and
' label-printing fields. The constructor's single InitializeComponent call creates the controls;
' every control field stays Nothing until it runs.
Imports System.ComponentModel
Imports System.Drawing.Bitmap
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports System.Data.OleDb
Imports System.Net.Mail
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Xml.Serialization
Imports ACBrNet
Imports ACBrNet.ACBrEnums

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_mala_direta
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Designer-owned container; components added to it are disposed with the form, so keep it
    ''' rather than disposing them one by one.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents BarButtonItem17 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup13 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents BarButtonItem18 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup16 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents LabelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPrevDataHoraEnvio As DevExpress.XtraEditors.TextEdit
    ''' <summary>
    ''' A plain WinForms MaskedTextBox, unlike most editors here; by default its Text includes the
    ''' mask literals, so strip or parse them before using the value.
    ''' </summary>
    Friend WithEvents txtHorario As System.Windows.Forms.MaskedTextBox
    Friend WithEvents RadioGroup1 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents lblSalvoEnvio As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSaldoEnvio As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNomeRemetente As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnComprar As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' Despite the txt prefix this is a SimpleButton, not a text editor; handle its Click, not
    ''' value changes.
    ''' </summary>
    Friend WithEvents txtAtaSaldo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblAviso As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BarButtonItem19 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup17 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents txtvalormes As System.Windows.Forms.MaskedTextBox
    Friend WithEvents lblData As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtData As System.Windows.Forms.MaskedTextBox
    Friend WithEvents XtraTabPage6 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents txtdiasempedidos As System.Windows.Forms.MaskedTextBox
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbosetor As DevExpress.XtraEditors.ComboBoxEdit
    ''' <summary>
    ''' Plain WinForms TextBoxes with no mask, so any date typed here arrives unchecked and must be
    ''' validated before use.
    ''' </summary>
    Friend WithEvents txtdatainicio As System.Windows.Forms.TextBox
    Friend WithEvents txtdatafinal As System.Windows.Forms.TextBox
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRamoAtive As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A checked combo lets the user tick several entries at once, unlike the single-choice
    ''' cbosetor above.
    ''' </summary>
    Friend WithEvents ChkCbBRamoAtividade As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents btnImprimirEtiqueta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCadastroModeloEtiqueta As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RibbonPageGroup18 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents RibbonPageGroup19 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents NavBarGroupControlContainer5 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    Friend WithEvents cboEtiquetaModelo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents NavBarGroup5 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarSeparatorItem1 As DevExpress.XtraNavBar.NavBarSeparatorItem
    Friend WithEvents txtComecarEtiqueta As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblComecaEtiqueta As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkImprimiRemetente As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblQuantidadeEtiquetas As System.Windows.Forms.Label
    Friend WithEvents txtQuantidadeEtiqueta As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblEndereco As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtEndereco As DevExpress.XtraEditors.TextEdit
    Friend WithEvents nbGroupEmpresas As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroup8 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroup9 As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents NavBarGroupControlContainer7 As DevExpress.XtraNavBar.NavBarGroupControlContainer
    ''' <summary>
    ''' The GridView below is the view this GridControl displays through; columns and row events
    ''' belong to the view, the data source to the control.
    ''' </summary>
    Friend WithEvents grdControlEmpresas As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdViewEmpresas As DevExpress.XtraGrid.Views.Grid.GridView

    ''' <summary>
    ''' Strings holding state, city and neighbourhood selections between calls.
    ''' </summary>
    Private StrCampoEstados As String
    Private StrCidades As String
    Private StrBairros As String

    ''' <summary>
    ''' Counters are Double although they start at whole values (-5000 and 0); keep that starting
    ''' pair together when changing either.
    ''' </summary>
    Private ContadorInicioBd As Double = -5000
    Private ContadorFinalBd As Double = 0
    Private TotalClientes As Double
    Private TotalPaginaDados As Integer = 0
    Private PaginaDadosAtual As Double = 0
    Private numCampanha As Double = 0
    ''' <summary>
    ''' SMTP settings are all strings, including port and authentication, so code needing a number
    ''' or flag must convert them.
    ''' </summary>
    Private StrSmtp As String
    Private StrEmailSmtp As String
    Private StrSenhaSmtp As String
    Private StrSmtpAutenticacao As String
    Private StrSmtpPorta As String
    Private StrRemetenteEmail As String
    Private StrRemetenteNome As String
    ''' <summary>
    ''' TipoEnvio holds an Int32, and it starts at 0.
    ''' </summary>
    Private TipoEnvio As Int32 = 0

#Region "Etiqueta"
    ''' <summary>
    ''' Public, so other forms can read or set it directly; any such caller shares this single value
    ''' with the form.
    ''' </summary>
    Public CodigoCadastroEtiqueta As String
    Private tableRelatorio As String
#End Region 'Etiqueta variaves

    ''' <summary>
    ''' Constructing the form runs InitializeComponent first; anything that touches a control must
    ''' come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
