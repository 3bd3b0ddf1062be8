' Stands in for the maker's GwGestorDll: the licence manager of the vendor's portal. It always refuses: every read or
' write throws LicencaRecusadaException, every yes/no answers False, and the licence data holds no customer.
Namespace GwGestorDll

    Public Class LicencaRecusadaException
        Inherits InvalidOperationException

        Public Sub New()
            MyBase.New("Licença não liberada: o gestor de licenças do fornecedor recusou a operação.")
        End Sub
    End Class

    ' What the licence manager passes and returns: the customer, its licences, maintenance records and history.
    Public Class GestorLicencaViewModel
        Public Property Cliente As gw_clientes
        Public Property Licencas As List(Of gw_clientes_licenca)
        Public Property Manutencao As gw_sistema_manutencao
        Public Property Manutencoes As List(Of gw_sistema_manutencao)
        Public Property Ocorrencias As List(Of gw_sistema_historico)

        ' A copy whose records can change without changing these.
        Public Function Clone() As GestorLicencaViewModel
            Return New GestorLicencaViewModel With {.Cliente = Copia(Cliente), .Licencas = If(Licencas Is Nothing, Nothing, New List(Of gw_clientes_licenca)(Licencas)),
                .Manutencao = Copia(Manutencao), .Manutencoes = Manutencoes?.Select(Function(m) Copia(m)).ToList, .Ocorrencias = Ocorrencias?.Select(Function(o) Copia(o)).ToList}
        End Function

        Private Shared Function Copia(Of T As {Class, New})(origem As T) As T
            If origem Is Nothing Then Return Nothing
            Dim copiado As New T
            For Each p In GetType(T).GetProperties
                p.SetValue(copiado, p.GetValue(origem))
            Next
            Return copiado
        End Function
    End Class

    ' The licence data (licencaDll): the licensed customers with their fiscal data and address. None is ever loaded.
    Public Class DadosLicenca
        Public ReadOnly Property Cliente As New ClientesLicenca

        Public Class ClientesLicenca
            Default Public ReadOnly Property Item(indice As Integer) As ClienteLicenca
                Get
                    Throw New LicencaRecusadaException
                End Get
            End Property
        End Class

        Public Class ClienteLicenca
            Public Property DadosFiscais As New DadosFiscaisLicenca
            Public Property Endereco As New EnderecoLicenca
        End Class

        Public Class DadosFiscaisLicenca
            Public Property IdLoja As Long
            Public Property RazaoSocial As String
            Public Property Fantasia As String
            Public Property Site As String
            Public Property TelefoneFixo As String
            Public Property RevendaMaster As Boolean
            Public Property RevendaAtiva As Boolean
        End Class

        Public Class EnderecoLicenca
            Public Property Endereco As String
            Public Property Numero As String
            Public Property Bairro As String
            Public Property Cidade As String
        End Class
    End Class

End Namespace

Namespace GwGestorDll.AppEvraFen

    ' The licence manager (gestorLicenca). Nothing is read from or written to the vendor's portal.
    Public Class Funcoes
        Public Property NomeOperador As String
        Public Property CodigoOperador As String
        ' The maintenance record ConsultaCliente would load; it never does.
        Public ReadOnly Property Dados As gw_sistema_manutencao

        Public Function ConsultaCliente(codigoCliente As Long, exibirMensagem As Boolean) As Boolean
            Return False
        End Function

        Public Function GravarDadosGestorLicenca(dados As GestorLicencaViewModel) As Boolean
            Return False
        End Function

        Public Function ObterDadosManutencao(codigoCliente As Long) As List(Of gw_sistema_manutencao)
            Throw New LicencaRecusadaException
        End Function

        Public Function ObterDadosGestorLicenca(codigoCliente As Long) As GestorLicencaViewModel
            Throw New LicencaRecusadaException
        End Function

        Public Sub GravaDadosManutencaoProvedor(dados As GestorLicencaViewModel, enviarProvedor As Boolean)
            Throw New LicencaRecusadaException
        End Sub

        Public Sub GravarManutencaoModel(manutencao As gw_sistema_manutencao)
            Throw New LicencaRecusadaException
        End Sub

        Public Sub AlterarPlanoConta(codigoCliente As Long, chavePlano As String)
            Throw New LicencaRecusadaException
        End Sub

        Public Function GetDadosRevenda() As GwUtil.RespostaRevendaModel
            Throw New LicencaRecusadaException
        End Function

        Public Function ObterPacoteGw(codigoCliente As Long) As GwUtil.Model.PacoteGwViewModel
            Throw New LicencaRecusadaException
        End Function

        Public Function GravarPedidoRevenda(pedido As GwOffice.Models.gw_pedido_revenda) As Boolean
            Throw New LicencaRecusadaException
        End Function
    End Class

End Namespace
