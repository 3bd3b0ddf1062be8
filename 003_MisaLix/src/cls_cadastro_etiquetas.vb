''' <summary>
''' Loads label models for one store: set IdLojaCadastro first, then CarregaModelosEtiquetas returns
''' that store's rows.
''' </summary>
Public Class cls_cadastro_etiquetas
    Private _idLojaCadastro As Double
    Public Property IdLojaCadastro() As Double
        Get
            Return _idLojaCadastro
        End Get
        Set(valor As Double)
            _idLojaCadastro = valor
        End Set
    End Property
    Public Function CarregaModelosEtiquetas() As DataTable
        Try
            ' Only rows with excluido=0 come back, and the store id is placed in the SQL as quoted
            ' text.
            Return RealizaConecaoMysqlDataTable("select * from gw_etiqueta_modelo where excluido=0 and idloja='" & _idLojaCadastro & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
