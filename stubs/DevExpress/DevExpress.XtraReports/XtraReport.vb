' Stand-in for DevExpress (XtraReports library): XtraReport (data, parameters, preview, print, PDF, layout files) and ReportPrintTool.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.IO
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.Parameters

Namespace DevExpress.XtraReports.UI

    Public Class XtraReportBase
        Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.DetailReport
        Public Property DataSource As Object
        Public Property DataMember As String = ""
        Public Property DataAdapter As Object
        Public Property FilterString As String = ""

        ''' <summary>The row being printed (Nothing outside printing).</summary>
        Friend CurrentRow As DataRow

        Public Function GetCurrentColumnValue(columnName As String) As Object
            If CurrentRow Is Nothing OrElse Not CurrentRow.Table.Columns.Contains(columnName) Then Return Nothing
            Return CurrentRow(columnName)
        End Function

        Public Function GetCurrentColumnValue(Of T)(columnName As String) As T
            Dim v = GetCurrentColumnValue(columnName)
            Return If(v Is Nothing OrElse IsDBNull(v), Nothing, CType(v, T))
        End Function

        Public Function GetCurrentRow() As Object
            Return CurrentRow
        End Function
    End Class

    Public Class ReportPrintOptions
        Public Property DetailCountOnEmptyDataSource As Integer = 1
        Public Property PrintOnEmptyDataSource As Boolean = True
    End Class

    ''' <summary>A report: bands of controls laid out over the rows of its DataSource.</summary>
    Public Class XtraReport
        Inherits XtraReportBase
        Private _ps As PrintingSystemBase
        Private _unit As ReportUnit

        Public Sub New()
            Bands = New BandCollection(Me)
        End Sub

        Public ReadOnly Property Bands As BandCollection
        Public ReadOnly Property Parameters As New ParameterCollection
        Public ReadOnly Property CalculatedFields As New CalculatedFieldCollection
        Public ReadOnly Property FormattingRuleSheet As New FormattingRuleSheet
        Public ReadOnly Property StyleSheet As New XRControlStyleSheet
        Public ReadOnly Property CrossBandControls As New XRCollection(Of XRCrossBandControl)(Nothing)
        Public ReadOnly Property ReportPrintOptions As New ReportPrintOptions
        Public Property Margins As New Margins(100, 100, 100, 100)
        Public Property PageWidth As Integer
        Public Property PageHeight As Integer
        Public Property PaperKind As PaperKind = PaperKind.A4
        Public Property Landscape As Boolean
        Public Property ScriptLanguage As ScriptLanguage
        Public Property ScriptsSource As String = ""
        Public Property Version As String = ""
        Public Property DisplayName As String = ""
        Public Property ShowPreviewMarginLines As Boolean = True
        Public Property ShowPrintMarginsWarning As Boolean = True
        Public Property ShowPrintStatusDialog As Boolean = True
        Public Property RequestParameters As Boolean = True
        Public ReadOnly Property Watermark As New DevExpress.XtraPrinting.Drawing.Watermark

        Public Property ReportUnit As ReportUnit
            Get
                Return _unit
            End Get
            Set(value As ReportUnit)
                _unit = value
                Dpi = If(value = ReportUnit.Pixels, 96, If(value = ReportUnit.TenthsOfAMillimeter, 254, 100))
            End Set
        End Property

        Public ReadOnly Property PrintingSystem As PrintingSystemBase
            Get
                If _ps Is Nothing Then _ps = New PrintingSystem
                Return _ps
            End Get
        End Property

        ''' <summary>Lays the report out over its data into pages.</summary>
        Public Sub CreateDocument()
            PrintingSystem.Pages = ReportRenderer.Render(Me)
            PrintingSystem.Landscape = Landscape
        End Sub

        Public Sub CreateDocument(buildPagesInBackground As Boolean)
            CreateDocument()
        End Sub

        Public Sub ShowPreview()
            Tool.ShowPreview()
        End Sub

        Public Sub ShowPreviewDialog()
            Tool.ShowPreviewDialog()
        End Sub

        Public Sub ShowRibbonPreview()
            Tool.ShowPreview()
        End Sub

        Public Sub ShowRibbonPreviewDialog()
            Tool.ShowPreviewDialog()
        End Sub

        Public Sub Print()
            Tool.Print()
        End Sub

        Public Sub Print(printerName As String)
            Tool.Print()
        End Sub

        Private Function Tool() As ReportPrintTool
            Return New ReportPrintTool(Me)
        End Function

        Public Sub ExportToPdf(path As String)
            CreateDocument()
            PrintingSystem.ExportToPdf(path)
        End Sub

        Public Sub ExportToPdf(stream As Stream)
            CreateDocument()
            PrintingSystem.ExportToPdf(stream)
        End Sub

        Public Sub ExportToImage(path As String, format As Imaging.ImageFormat)
            CreateDocument()
            PrintingSystem.ExportToImage(path, format)
        End Sub

        ''' <summary>Writes the bands and controls (type, name, place, look, text, bindings) as XML.</summary>
        Public Sub SaveLayout(path As String)
            ReportLayoutFile.Save(Me, path)
        End Sub

        ''' <summary>Replaces the bands and controls by those of a file written by SaveLayout.</summary>
        Public Sub LoadLayout(path As String)
            ReportLayoutFile.Load(Me, path)
        End Sub
    End Class

    ''' <summary>Shows or prints a report; the document is built when it is shown.</summary>
    Public Class ReportPrintTool
        Inherits PrintTool
        Public Sub New(report As XtraReport)
            MyBase.New(report.PrintingSystem)
            Me.Report = report
        End Sub

        Public ReadOnly Property Report As XtraReport
        Public Property AutoShowParametersPanel As Boolean = True

        Protected Overrides Sub Prepare()
            Report.CreateDocument()
        End Sub
    End Class

End Namespace
