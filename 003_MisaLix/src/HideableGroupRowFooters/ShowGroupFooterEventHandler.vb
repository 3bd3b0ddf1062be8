' Defines the delegate signature for handlers taking a sender and ShowGroupFooterEventArgs.
Namespace HideableGroupRowFooters

    Public Delegate Sub ShowGroupFooterEventHandler(ByVal sender As Object, ByVal e As ShowGroupFooterEventArgs)

End Namespace
