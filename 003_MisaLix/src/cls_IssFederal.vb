' Reports whether an active (excluido=0) gw_iss_federal row has the given code. Non-numeric input
' returns False without running a query, and any failure is rethrown as "Erro na consulta" with
' the original as inner exception.
Imports MySql.Data.MySqlClient
Public Class cls_IssFederal
    Public Function ConsultaIssFederal(CodigoIssConsulta As String) As Boolean
        Try

            If IsNumeric(CodigoIssConsulta) = True Then

                Dim tbdados As New DataTable
                tbdados = RealizaConecaoMysqlDataTable("select id from gw_iss_federal where codigo='" & CodigoIssConsulta & "' and excluido=0")
                If tbdados.Rows.Count > 0 Then
                    Return True
                Else
                    Return False
                End If

            Else
                Return False
            End If

        Catch ex As Exception
            Throw New Exception("Erro na consulta", ex)

        End Try
    End Function


End Class
