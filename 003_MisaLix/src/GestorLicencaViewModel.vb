Imports GwOffice.Models
''' <summary>
''' Carries one gw_clientes, a list of gw_clientes_licenca and one gw_sistema_manutencao together.
''' </summary>
Public Class GestorLicencaViewModel

    Public Property Cliente() As gw_clientes
    Public Property Licencas() As List(Of gw_clientes_licenca)
    Public Property Manutencao() As gw_sistema_manutencao

End Class
