' Checks whether a product, identified by the store id and product code set through the two
' properties, appears in completed sales records. Set both properties before calling
' VerificaProdutoEmVenda, which queries three MySQL tables in turn and stops at the first match.
Imports System.Data.Odbc
Imports MySql.Data.MySqlClient
Public Class cls_vendas_pdv

    Private _idLojaCadastro As String
    Private _codigoProduto As Double

    Public Property CodigoProduto As Double
        Get
            Return Me._codigoProduto
        End Get
        Set(value As Double)
            Me._codigoProduto = value
        End Set
    End Property

    Public Property IdLojaCadastro As String
        Get
            Return Me._idLojaCadastro
        End Get
        Set(value As String)
            Me._idLojaCadastro = value
        End Set
    End Property

    ''' <summary>
    ''' Passes Nothing through unchanged; otherwise escapes special characters so the store id can
    ''' sit inside a quoted MySQL literal.
    ''' </summary>
    Private Shared Function EscapaTexto(valor As String) As String
        If valor Is Nothing Then Return Nothing
        Return MySqlHelper.EscapeString(valor)
    End Function

    Public Function VerificaProdutoEmVenda() As Boolean
        Try
            Dim TbTemp As New DataTable
            ' A match in any of the three tables returns True, so later queries run only when the
            ' earlier ones find nothing.
            TbTemp = RealizaConecaoMysqlDataTable("select id from gw_mov_mesas where excluido=0 and idloja='" & EscapaTexto(_idLojaCadastro) & "' and codigo_produto='" & _codigoProduto & "' and finalizado=1")
            If TbTemp.Rows.Count > 0 Then
                Return True
            End If

            'BALCÃO
            TbTemp = RealizaConecaoMysqlDataTable("select id from gw_balcao_temp where excluido=0 and idloja='" & EscapaTexto(_idLojaCadastro) & "' and codigo_produto='" & _codigoProduto & "' and baixa=1")
            If TbTemp.Rows.Count > 0 Then
                Return True
            End If

            'DELIVERY
            TbTemp = RealizaConecaoMysqlDataTable("select id from gw_pedidodelivery_local where excluido=0 and idloja='" & EscapaTexto(_idLojaCadastro) & "' and codigo_produto='" & _codigoProduto & "' and finalizado=1")
            If TbTemp.Rows.Count > 0 Then
                Return True
            End If

            Return False

        Catch ex As Exception
            ' Rethrows with only the message, so callers lose the original exception type and
            ' stack trace.
            Throw New Exception(ex.Message)
        End Try
    End Function

End Class
