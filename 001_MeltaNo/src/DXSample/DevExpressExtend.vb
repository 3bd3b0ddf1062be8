' A grid control subclass adds two registrators to the set of available views, and a grid view
' subclass reports its own view name and builds its own scrolling object.
Imports DevExpress.XtraGrid.Registrator
Imports DevExpress.XtraGrid.Scrolling
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports DevExpress.XtraGrid.Views.Layout
Imports DevExpress.XtraGrid.Views.Layout.ViewInfo

Namespace DXSample
    Public Class MyGridControl
        Inherits DevExpress.XtraGrid.GridControl

        Protected Overrides Sub RegisterAvailableViewsCore(ByVal collection As DevExpress.XtraGrid.Registrator.InfoCollection)
            ' The base call comes first so the built-in views stay registered; the two
            ' registrators are added on top of them.
            MyBase.RegisterAvailableViewsCore(collection)
            collection.Add(New MyGridViewInfoRegistrator())
            collection.Add(New MyLayoutViewInfoRegistrator())
        End Sub
    End Class
    Public Class MyGridView
        Inherits DevExpress.XtraGrid.Views.Grid.GridView

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal grid As DevExpress.XtraGrid.GridControl)
            MyBase.New(grid)

        End Sub

        Protected Overrides ReadOnly Property ViewName() As String
            Get
                ' The name comes from the shared constant so it is defined in one place.
                Return MyGridViewName
            End Get
        End Property

        Protected Overrides Function CreateScrollInfo() As DevExpress.XtraGrid.Scrolling.ScrollInfo
            ' The base view calls this to build its scrolling object, and it gets MyScrollInfo in
            ' place of the default, with this view passed in.
            Return New MyScrollInfo(Me)
        End Function

        Friend Const MyGridViewName As String = "MyGridView"
    End Class
End Namespace
