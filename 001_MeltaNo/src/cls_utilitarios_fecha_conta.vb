''' <summary>
''' Changes which attendant is recorded on the items of a closed bill in gw_mov_mesas. Callers set
''' CodigoOperador, NumeroMesaCartao and NumeroPedido, then call AlteraAtendenteFechaConta. That
''' method loads the operator through the shared Operador object and stops with an exception if none
''' is found. It then updates either every order of a grouped bill, found through
''' PreparaSqlCartaoAgrupado, or just the one order and table. Only rows with excluido=0, baixa=0
''' and finalizado=1 change.
''' </summary>
Public Class cls_utilitarios_fecha_conta


    ''' <summary>
    ''' One instance serves every call, and its CodigoOperador is overwritten before each load.
    ''' </summary>
    Private Operador As New cls_cadastro_operadores

    Private _numeroPedido As Double
    Private _codigoOperador As Integer
    Private _numeroMesaCartao As Double

    Public Property NumeroMesaCartao() As Double
        Get
            Return _numeroMesaCartao
        End Get
        Set(ByVal value As Double)
            _numeroMesaCartao = value
        End Set
    End Property

    Public Property CodigoOperador() As Integer
        Get
            Return _codigoOperador
        End Get
        Set(ByVal value As Integer)
            _codigoOperador = value
        End Set
    End Property

    Public Property NumeroPedido() As Double
        Get
            Return _numeroPedido
        End Get
        Set(ByVal value As Double)
            _numeroPedido = value
        End Set
    End Property

    Public Sub AlteraAtendenteFechaConta()
        Try
            'redefine o vetor para não ser incluido cartões apagados
            Dim varVetorRotina As String = PreparaSqlCartaoAgrupado(CStr(_numeroMesaCartao), "")

            Operador.CodigoOperador = _codigoOperador

            If Not Operador.CarregaDadosOperador = True Then

                Throw New Exception("Operador não encontrado,operação cancelada!")

            End If

            ' Apostrophes are doubled because the name is placed inside a quoted SQL literal, so
            ' "A'B" is written as "A''B".
            Dim nomeAtendente As String = Replace(Operador.Nome & " " & Operador.SobreNome, "'", "''")

            If Not varVetorRotina = "" Then '-> significa que é conta agrupada

                Dim dtConsultaMySql As New DataTable

                ' Grouping by numero_pedido gives each order once, so each order gets exactly one
                ' update below.
                dtConsultaMySql = RealizaConecaoMysqlDinamicaDataTable("select numero_pedido from gw_mov_mesas where " & varVetorRotina & " group by numero_pedido", 1, 30, True)

                Dim i As Integer

                For i = 0 To dtConsultaMySql.Rows.Count - 1

                    RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set codigo_atendente='" & _codigoOperador & "',nome_atendente='" & nomeAtendente & "' where excluido=0 and baixa=0 and finalizado=1 and numero_pedido='" & dtConsultaMySql.Rows(i).Item("numero_pedido") & "' and idloja='" & Idloja & "'", 1, 30, True)

                Next

            Else
                ' Without a grouped bill, both the order number and the table must match.
                RealizaConecaoMysqlDinamicaDataTable("update gw_mov_mesas set codigo_atendente='" & _codigoOperador & "',nome_atendente='" & nomeAtendente & "' where excluido=0 and baixa=0 and finalizado=1 and numero_pedido='" & _numeroPedido & "' and mesa='" & _numeroMesaCartao & "' and idloja='" & Idloja & "'", 1, 30, True)

            End If

        Catch ex As Exception
            ' Only the message is carried on; the original exception type and stack trace are lost
            ' to the caller.
            Throw New Exception(ex.Message)
        End Try
    End Sub

End Class
