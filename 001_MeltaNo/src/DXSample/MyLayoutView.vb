Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Registrator
Imports DevExpress.XtraGrid.Views.Base

Namespace DXSample
    Public Class MyLayoutView
        Inherits DevExpress.XtraGrid.Views.Layout.LayoutView

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal grid As GridControl)
            MyBase.New(grid)
        End Sub

        Protected Overrides ReadOnly Property ViewName() As String
            Get
                Return "MyLayoutView"
            End Get
        End Property
    End Class

    ''' <summary>
    ''' This lets a grid create a MyLayoutView when asked for the view name returned by ViewName.
    ''' </summary>
    Public Class MyLayoutViewInfoRegistrator
        Inherits LayoutViewInfoRegistrator
        Public Overrides ReadOnly Property ViewName() As String
            Get
                Return "MyLayoutView"
            End Get
        End Property
        Public Overrides Function CreateView(ByVal grid As GridControl) As BaseView
            Return New MyLayoutView(grid)
        End Function
    End Class

    Public Class MyScrollInfo
        Inherits DevExpress.XtraGrid.Scrolling.ScrollInfo

        Public Sub New(ByVal view As DevExpress.XtraGrid.Views.Grid.GridView)
            MyBase.New(view)
        End Sub
    End Class
End Namespace
