' Stand-in for the Windows user32 calls SetParent and BlockInput: re-parents the program's own controls behind the handles.
''' <summary>
''' Window calls on the program's own WinForms controls.
''' </summary>
Public Module User32

    ''' <summary>
    ''' Makes the control behind hWndChild a child window of the control behind hWndNewParent: a form
    ''' stops being top-level, keeps its location (now within the parent's client area, where the
    ''' caller places or sizes it) and comes in front of the parent's other controls. Answers the
    ''' former parent's handle (zero for a top-level window), or zero and changes nothing when either
    ''' handle names no control of this program.
    ''' </summary>
    Public Function SetParent(ByVal hWndChild As IntPtr, ByVal hWndNewParent As IntPtr) As IntPtr
        Dim filho = Control.FromHandle(hWndChild)
        Dim pai = Control.FromHandle(hWndNewParent)
        If filho Is Nothing OrElse pai Is Nothing Then Return IntPtr.Zero
        Dim anterior = filho.Parent
        If TypeOf filho Is Form Then DirectCast(filho, Form).TopLevel = False
        filho.Parent = pai
        filho.BringToFront()
        Return If(anterior Is Nothing, IntPtr.Zero, anterior.Handle)
    End Function

    ''' <summary>
    ''' Leaves keyboard and mouse input as they are and answers success.
    ''' </summary>
    Public Function BlockInput(ByVal fBlock As Boolean) As Boolean
        Return True
    End Function

End Module
