''' <summary>
''' Records and lists Modelo 2 nota fiscal talão ranges and issued notes in the MySQL tables
''' gw_modelo2_talao and gw_modelo2_gerada, scoped to the licensed store. To save a talão, set
''' Serie, Inicio and Final, then call GravaTalao. GeraNumeroNota fills Serie and Inicio from the
''' most recently issued note. GravaNotaFiscal writes a note using the series, number and reason
''' held in mdlfuncoesgerais, plus this object's NumeroPedido and ModuloVenda. Every query is built
''' by string concatenation, and each value passes through TextoSql before being quoted.
''' </summary>
Public Class cls_modelo2NotaFiscal

    Public Sub GravaTalao()

        Try

            Dim dtrConsultaTalao As New DataTable

            ' The match finds stored talões of the same series whose range lies inside the new
            ' one. For example, with new values 1–100, a stored 10–50 is found, but a stored
            ' 90–150 is not.
            dtrConsultaTalao = mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("select * from gw_modelo2_talao where excluido=0 and idloja='" & TextoSql(MdlLicenca.Idloja) & "' and serie='" & TextoSql(_serie) & "' and inicio>='" & TextoSql(_inicio) & "' and final<='" & TextoSql(_final) & "'", 1, 30, True)

            ' Any match stops the insert, so the same range cannot be registered twice for this
            ' store and series.
            If dtrConsultaTalao.Rows.Count > 0 Then

                Throw New Exception("Talão já cadastrado,operação cancelada!")

            End If

            ' Store names, operator and timestamp come from module-level state, so the license and
            ' the logged-in user must already be loaded.
            mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("insert into gw_modelo2_talao (idloja,fantasia,razao,codigo_operador,nome_operador,datahora,serie,inicio,final) values ('" & TextoSql(MdlLicenca.Idloja) _
                                                                  & "','" & TextoSql(MdlLicenca.NomeFantasia) _
                                                                  & "','" & TextoSql(MdlLicenca.RazaoSocial) _
                                                                  & "','" & TextoSql(mdlfuncoesgerais.CodigoUsuarioAbertura) _
                                                                  & "','" & TextoSql(mdlfuncoesgerais.NomeUsuarioAbertura) _
                                                                  & "','" & TextoSql(mdlfuncoesgerais.ObterDataHoraPadraoMysql) _
                                                                  & "','" & TextoSql(_serie) _
                                                                  & "','" & TextoSql(_inicio) _
                                                                  & "','" & TextoSql(_final) _
                                                                  & "')", 1, 30, True)
        Catch ex As Exception

            ' Callers get a plain Exception with the original message only; the original type and
            ' inner exception are not kept.
            Throw New Exception(ex.Message)

        End Try

    End Sub

    Public Sub GravaNotaFiscal()

        Try

            ' Series, number and reason are taken from mdlfuncoesgerais rather than from this
            ' object's Serie or Motivo, so those module values must be set before calling.
            mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("insert into gw_modelo2_gerada (idloja,fantasia,razao,codigo_operador,nome_operador,datahora,serie,numero,numero_pedido,modulo,motivo,numero_caixa,numero_fechamento,data_caixa) values ('" & TextoSql(MdlLicenca.Idloja) _
                                                                  & "','" & TextoSql(MdlLicenca.NomeFantasia) _
                                                                  & "','" & TextoSql(MdlLicenca.RazaoSocial) _
                                                                  & "','" & TextoSql(mdlfuncoesgerais.CodigoUsuarioAbertura) _
                                                                  & "','" & TextoSql(mdlfuncoesgerais.NomeUsuarioAbertura) _
                                                                  & "','" & TextoSql(mdlfuncoesgerais.ObterDataHoraPadraoMysql) _
                                                                  & "','" & TextoSql(mdlfuncoesgerais.notaModelo2Serie) _
                                                                  & "','" & TextoSql(mdlfuncoesgerais.notaModelo2Numero) _
                                                                  & "','" & TextoSql(_numeroPedido) _
                                                                    & "','" & TextoSql(_moduloVenda) _
                                                                  & "','" & TextoSql(mdlfuncoesgerais.notaModelo2Motivo) _
                                                                  & "','" & TextoSql(MdlLicenca.NumeroCaixa) _
                                                                  & "','" & TextoSql(mdlfuncoesgerais.NumeroFechamentoCaixa) _
                                                                  & "','" & TextoSql(mdlfuncoesgerais.DataBaseMovimentoCaixa) _
                                                                  & "')", 1, 30, True)
        Catch ex As Exception

            Throw New Exception(ex.Message)

        End Try

    End Sub

#Region "Propriedades"

    Public Property ModuloVenda As String

    Public Property NumeroPedido As Double

    Public Property IdlojaCadastro As Double

    Public Property Motivo As Double

    ''' <summary>
    ''' Inicio and Final are auto-properties, and their _inicio and _final backing fields are what
    ''' the queries read.
    ''' </summary>
    Public Property [Final] As Double

    Public Property Inicio As Double

    Private _serie As Double


    ''' <summary>
    ''' numero da série da nota
    ''' </summary>
    ''' <value>serie da NF</value>
    ''' <returns>_serie numérica</returns>
    Public Property Serie As Double
        Get
            Return _serie
        End Get
        Set(ByVal value As Double)
            _serie = value
        End Set
    End Property

#End Region

#Region "Metodos"
    ''' <summary>
    ''' Returns every non-deleted talão of the current store, newest first by id.
    ''' </summary>
    Public Function CarregaTaloesCadastrados() As DataTable

        Try

            Return mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("select * from gw_modelo2_talao where excluido=0 and idloja='" & TextoSql(MdlLicenca.Idloja) & "' order by id desc", 1, 30, True)

        Catch ex As Exception

            Throw New Exception(ex.Message)

        End Try

    End Function
#End Region

    Public Function GeraNumeroNota() As Boolean

        Try


            Dim dtrNumero As New DataTable

            ' Only the newest issued note of this store (highest id) is read.
            dtrNumero = mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("select * from gw_modelo2_gerada where excluido=0 and idloja='" & TextoSql(MdlLicenca.Idloja) & "' order by id desc limit 0,1", 1, 30, True)

            If dtrNumero.Rows.Count > 0 Then

                ' The result fills the Serie backing field directly, so Serie then reports the
                ' series of the last note.
                _serie = dtrNumero.Rows(0)("serie")

                ' The next number follows the last one; for example, a last numero of 57 sets
                ' Inicio to 58.
                _inicio = dtrNumero.Rows(0)("numero") + 1

                Return True

            End If

            ' With no issued notes, Serie and Inicio keep their previous values and False is
            ' returned.
            Return False

        Catch ex As Exception

            Throw New Exception(ex.Message)

        End Try

    End Function

    Private Shared Function TextoSql(ByVal valor As Object) As String
        ' Nothing becomes an empty string, giving '' inside the query.
        If valor Is Nothing Then Return ""
        ' CStr turns numeric properties into text, and EscapeString escapes quotes so the value
        ' stays inside the surrounding quotes.
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(CStr(valor))
    End Function

End Class
