''' <summary>
''' Holds an operator's code, first name and surname, and fills the names from the database. Set
''' CodigoOperador before calling CarregaDadosOperador, which queries gw_usuarios for a non-deleted
''' row with that code in the store given by Idloja. It copies nome and sobrenome from the first row
''' and returns True, or returns False and leaves the names untouched when nothing matches. Errors
''' are rethrown as a new Exception carrying only the message.
''' </summary>
Public Class cls_cadastro_operadores
    Private _codigoOperador As Integer
    Private _nome As String
    Private _sobreNome As String

    Property SobreNome() As String
        Get
            Return _sobreNome
        End Get
        Set(value As String)
            _sobreNome = value
        End Set
    End Property
    Property Nome() As String
        Get
            Return _nome
        End Get
        Set(value As String)
            _nome = value
        End Set
    End Property
    Property CodigoOperador() As Integer
        Get
            Return _codigoOperador
        End Get
        Set(value As Integer)
            _codigoOperador = value
        End Set
    End Property
    Function CarregaDadosOperador() As Boolean
        Try
            Dim tbOperadores As New DataTable
            tbOperadores = mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("select * from gw_usuarios where excluido=0 and idloja='" & Idloja & "' and codigo='" & _codigoOperador & "'", 1, 30, True)
            If tbOperadores.Rows.Count > 0 Then
                _nome = tbOperadores.Rows(0).Item("nome")
                _sobreNome = tbOperadores.Rows(0).Item("sobrenome")
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
