' Stand-in for DllInscE32.dll, the check of a Brazilian state registration number (inscrição estadual).
''' <summary>
''' A plain check of the number's form, not of each state's check digits.
''' </summary>
Public Module DllInscE32

    Private ReadOnly Estados As String() = Split("AC AL AM AP BA CE DF ES GO MA MG MS MT PA PB PE PI PR RJ RN RO RR RS SC SE SP TO")

    ''' <summary>
    ''' Answers 0 when the number is valid for the state: the state is one of the 27 and the number is
    ''' ISENTO, or 2 to 14 digits once dots, dashes, slashes and blanks are taken out (SP's rural
    ''' numbers may begin with P). Answers 1 otherwise.
    ''' </summary>
    Public Function ConsisteInscricaoEstadual(ByVal IncricaoEstadual As String, ByVal Estado As String) As Integer
        Dim uf = If(Estado, "").Trim().ToUpperInvariant()
        Dim numero = String.Concat(If(IncricaoEstadual, "").ToUpperInvariant().Where(Function(c) Not ".-/ ".Contains(c)))
        If uf = "SP" AndAlso numero.StartsWith("P") Then numero = numero.Substring(1)
        If Not Estados.Contains(uf) Then Return 1
        If numero = "ISENTO" OrElse (numero.Length >= 2 AndAlso numero.Length <= 14 AndAlso numero.All(AddressOf Char.IsDigit)) Then Return 0
        Return 1
    End Function

End Module
