' Stands in for ACBrFramework's scale (BAL): a virtual scale whose plate holds the weight written in BAL_peso.txt beside the exe (none: empty plate).
Imports System.Globalization
Imports System.IO

Namespace ACBrFramework.BAL

    Public Enum ModeloBal
        Digitron
        Filizola
        LucasTec
        Magellan
        Magna
        Toledo
        Toledo2180
        Urano
        UranoPOP
    End Enum

    Public Class ACBrBAL
        Inherits System.ComponentModel.Component

        Public Property Modelo As ModeloBal
        Public Property Porta As String = ""
        Public Property MonitoraBalanca As Boolean
        Public ReadOnly Property Device As New ACBrDevice
        Public ReadOnly Property Ativo As Boolean

        Public Sub Ativar()
            _Ativo = True
        End Sub

        Public Sub Desativar()
            _Ativo = False
        End Sub

        ''' <summary>Reads the weight on the plate in kg; the wait is not needed by a virtual scale.</summary>
        Public Function LePeso(millisecTimeOut As Integer) As Decimal
            If Not Ativo Then Throw New InvalidOperationException("Balança não está ativa")
            Dim arq = AoLadoDoExe("BAL_peso.txt"), peso As Decimal
            If File.Exists(arq) Then Decimal.TryParse(File.ReadAllText(arq).Trim().Replace(","c, "."c), NumberStyles.Float, CultureInfo.InvariantCulture, peso)
            Return peso
        End Function

    End Class

End Namespace
