''' <summary>
''' Declares an empty public class with no state and no behavior.
''' </summary>
Public Class frm_nfe_bc

End Class
