' Extends the standard grid so that its default view is a custom grid view, found by name through
' a registrator that the control adds to its list of available views. The registrator builds the
' custom view for a grid and the matching view info that lays that view out.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Registrator

Namespace HideableGroupRowFooters
#Region "my grid control/information registrator"
Public Class MyGridControl
    Inherits GridControl
    Protected Overrides Function CreateDefaultView() As BaseView
        ' This name must equal MyGridInfoRegistrator.ViewName, and the lookup only succeeds
        ' because RegisterAvailableViewsCore below has added that registrator.
        Return CreateView("MyGridView")
    End Function
    Protected Overrides Sub RegisterAvailableViewsCore(ByVal collection As InfoCollection)
        ' Calling the base first keeps the standard views registered next to the custom one.
        MyBase.RegisterAvailableViewsCore(collection)
        collection.Add(New MyGridInfoRegistrator())
    End Sub
End Class


Public Class MyGridInfoRegistrator
    Inherits GridInfoRegistrator
    Public Overrides Function CreateView(ByVal grid As GridControl) As BaseView
        Return New MyGridView(CType(grid, GridControl))
    End Function
    Public Overrides Function CreateViewInfo(ByVal view As BaseView) As DevExpress.XtraGrid.Views.Base.ViewInfo.BaseViewInfo
        ' CType throws InvalidCastException if the view passed in is not a MyGridView.
        Return New MyGridViewInfo(CType(view, MyGridView))
    End Function
    Public Overrides ReadOnly Property ViewName() As String
        Get
            Return "MyGridView"
        End Get
    End Property
End Class
#End Region ' my grid control/information registrator

End Namespace
