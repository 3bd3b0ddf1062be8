' Stands in for the database access inside the maker's libraries: the evrafen connection (server from Gwconfig.ini),
' parameterised SQL, and rows turned into entity objects; shared by GwUtilitarios, GwCadastro and GwFinanceiro.
<Assembly: Runtime.CompilerServices.InternalsVisibleTo("GwCadastro")>
<Assembly: Runtime.CompilerServices.InternalsVisibleTo("GwFinanceiro")>
Namespace GwUtilitarios

    Friend Module BancoGw

        Friend Function Conexao(Optional servidor As String = "", Optional banco As String = "evrafen") As String
            Return "server=" & If(servidor = "", GwEnum.Urls.Servidor(), servidor) & ";user id=" & GwEnum.Urls.LeIni("SERVIDOR", "USUARIO") & ";password=" & GwEnum.Urls.LeIni("SERVIDOR", "SENHA") & ";database=" &
                If(banco = "", "evrafen", banco) & ";convert zero datetime=true"
        End Function

        ' Runs sql on evrafen with @p0, @p1... taken from valores; a query answers its rows, any other statement an empty table.
        Friend Function Consulta(sql As String, ParamArray valores() As Object) As DataTable
            Return ConsultaEm(Conexao(), sql, valores)
        End Function

        Friend Function ConsultaEm(conexao As String, sql As String, valores() As Object) As DataTable
            Dim tabela As New DataTable
            Using con As New MySqlConnection(conexao)
                con.Open()
                Using cmd As New MySqlCommand(sql, con)
                    For i = 0 To valores.Length - 1
                        cmd.Parameters.Add(New MySqlParameter With {.ParameterName = "@p" & i, .Value = If(valores(i), DBNull.Value)})
                    Next
                    Using leitor = cmd.ExecuteReader()
                        If leitor.FieldCount > 0 Then tabela.Load(leitor)
                    End Using
                End Using
            End Using
            Return tabela
        End Function

        ' The row's columns copied into the properties of the same name, converted as Visual Basic converts ("1" or 1 to True);
        ' empty or null values keep the default.
        Friend Function Converte(Of T As New)(linha As DataRow) As T
            Dim modelo As New T
            For Each p In GetType(T).GetProperties
                If Not p.CanWrite OrElse Not linha.Table.Columns.Contains(p.Name) Then Continue For
                Dim valor = linha(p.Name)
                If IsDBNull(valor) OrElse (TypeOf valor Is String AndAlso p.PropertyType IsNot GetType(String) AndAlso CStr(valor) = "") Then Continue For
                p.SetValue(modelo, CompilerServices.Conversions.ChangeType(valor, If(Nullable.GetUnderlyingType(p.PropertyType), p.PropertyType)))
            Next
            Return modelo
        End Function

        Friend Function Lista(Of T As New)(tabela As DataTable) As List(Of T)
            Return tabela.Rows.Cast(Of DataRow).Select(Function(l) Converte(Of T)(l)).ToList
        End Function

    End Module

End Namespace
