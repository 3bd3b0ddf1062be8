' Records, lists and soft-deletes the documents a note references, kept in gw_nota_referenciado
' and scoped by store (IdLojaCadastro) and control number (NumeroControle). Callers set the
' properties first, with ModeloRefenciado choosing which columns identify the document.
' GravaDocumento then looks for a matching row, inserts one if none is found, reads the id back
' into IdLancamento, and stamps the row with register, operator, timestamps and model text.
' ObterNomeTipoDocumento supplies that model text for both matching and stamping.
' ExcluiDocumentoReferenciado flags the row named by IdLancamento, and
' CarregaListaDocumetoReferenciado returns the rows still active for the same store and control
' number.
Imports MySql.Data.MySqlClient
Public Class cls_documento_referenciado

    Public Property NumeroDocumento As String
    Public Property SerieDoc As String
    ''' <summary>
    ''' Used as a match key only for model 1/1A and rural producer documents, but the final update
    ''' in GravaDocumento writes it for every model, as empty text when Nothing.
    ''' </summary>
    Public Property Modelo1AAnoMes As String

    ''' <summary>
    ''' Filled by GravaDocumento from the matched or inserted row; ExcluiDocumentoReferenciado reads
    ''' it, so a document must be saved or its id set before it can be deleted.
    ''' </summary>
    Public Property IdLancamento As Integer
    Public Property NumeroControle As Double
    Public Property IdLojaCadastro As Integer
    Public Property ChaveAcesso As String
    Public Property ModeloRefenciado As DocumentoReferenciado

    ''' <summary>
    ''' Nothing becomes empty text, so a missing serie, number or key is matched and stored as ''.
    ''' Other values pass through MySqlHelper.EscapeString so quotes in them stay inside the quoted
    ''' SQL literal.
    ''' </summary>
    Private Shared Function EscapaSql(valor As String) As String
        If valor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(valor)
    End Function

    ''' <summary>
    ''' Soft delete: setting excluido=1 hides the row from every query in this class, since they all
    ''' filter on excluido=0. The row itself stays in the table.
    ''' </summary>
    Public Sub ExcluiDocumentoReferenciado()
        Try
            RealizaConecaoMysqlDataTable("update gw_nota_referenciado set excluido=1 where id='" & _idLancamento & "'")
        Catch ex As Exception
            ' Only the message text survives; callers receive a plain Exception without the
            ' original type or stack trace, as in every method here.
            Throw New Exception(ex.Message)
        End Try
    End Sub
    Public Sub GravaDocumento()
        Try
            ' Every branch of the Select below either assigns dt or throws, so dt is always a
            ' query result by the time Rows is read.
            Dim dt As New DataTable()

            ' An existing document is matched only among rows that are not deleted, so a deleted
            ' one gets a new row when it is added again. ECF coupons match on serie and number;
            ' model 1/1A and rural producer notes on their model, serie, number and year/month.
            ' NFCE, NFE and SAT match on the access key.
            Select Case _modeloRefenciado
                Case DocumentoReferenciado.Eletronico_Modelo_CF_ECF
                    dt = RealizaConecaoMysqlDataTable("select id from gw_nota_referenciado where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and ecf_nECF='" & EscapaSql(_serieDoc) & "' and ecf_nCOO='" & EscapaSql(_numeroDocumento) & "'")
                Case DocumentoReferenciado.Modelo_1A
                    ' Each If(x, "") turns Nothing into empty text before binding, so a document
                    ' saved without a serie still matches the row the parameterised insert below
                    ' stored for it. The values bind to @p0 through @p5 in argument order.
                    dt = ConsultaMysqlParametros("select id from gw_nota_referenciado where excluido=0 and idloja=@p0 and numero_controle=@p1 and modelo_referenciado=@p2 and ecf_nECF=@p3 and ecf_nCOO=@p4 and modeloa_anomes=@p5", _idLojaCadastro, _numeroControle, ObterNomeTipoDocumento(), If(_serieDoc, ""), If(_numeroDocumento, ""), If(_modelo1AAnoMes, ""))
                Case DocumentoReferenciado.Eletronico_Modelo_NFCE
                    dt = RealizaConecaoMysqlDataTable("select id from gw_nota_referenciado where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and chave_nfe='" & EscapaSql(_chaveAcesso) & "'")
                Case DocumentoReferenciado.Eletronico_Modelo_NFE
                    dt = RealizaConecaoMysqlDataTable("select id from gw_nota_referenciado where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and chave_nfe='" & EscapaSql(_chaveAcesso) & "'")
                Case DocumentoReferenciado.Eletronico_Produtor_Rural_55_46_4
                    dt = ConsultaMysqlParametros("select id from gw_nota_referenciado where excluido=0 and idloja=@p0 and numero_controle=@p1 and modelo_referenciado=@p2 and ecf_nECF=@p3 and ecf_nCOO=@p4 and modeloa_anomes=@p5", _idLojaCadastro, _numeroControle, ObterNomeTipoDocumento(), If(_serieDoc, ""), If(_numeroDocumento, ""), If(_modelo1AAnoMes, ""))
                Case DocumentoReferenciado.Eletronico_Modelo_SAT
                    dt = RealizaConecaoMysqlDataTable("select id from gw_nota_referenciado where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and chave_nfe='" & EscapaSql(_chaveAcesso) & "'")
                Case Else
                    Throw New Exception("Modelo não informado!")
            End Select
            ' If several active rows match, the first one returned is reused and no new row is
            ' written.
            If dt.Rows.Count > 0 Then
                _idLancamento = dt.Rows(0)("id")
            Else
                ' The inserts write only the identifying columns. For ECF, NFCE, NFE and SAT,
                ' modelo_referenciado and all stamp fields stay unset until the update at the end.
                Select Case _modeloRefenciado
                    Case DocumentoReferenciado.Eletronico_Modelo_CF_ECF
                        RealizaConecaoMysqlDataTable("insert into gw_nota_referenciado (idloja,numero_controle,ecf_nECF,ecf_nCOO) values ('" & _idLojaCadastro & "','" & _numeroControle & "','" & EscapaSql(_serieDoc) & "','" & EscapaSql(_numeroDocumento) & "')")
                    Case DocumentoReferenciado.Modelo_1A
                        ConsultaMysqlParametros("insert into gw_nota_referenciado (idloja,numero_controle,modelo_referenciado,ecf_nECF,ecf_nCOO,modeloa_anomes) values (@p0,@p1,@p2,@p3,@p4,@p5)", _idLojaCadastro, _numeroControle, ObterNomeTipoDocumento(), If(_serieDoc, ""), If(_numeroDocumento, ""), If(_modelo1AAnoMes, ""))
                    Case DocumentoReferenciado.Eletronico_Modelo_NFCE
                        RealizaConecaoMysqlDataTable("insert into gw_nota_referenciado (idloja,numero_controle,chave_nfe) values ('" & _idLojaCadastro & "','" & _numeroControle & "','" & EscapaSql(_chaveAcesso) & "')")
                    Case DocumentoReferenciado.Eletronico_Modelo_NFE
                        RealizaConecaoMysqlDataTable("insert into gw_nota_referenciado (idloja,numero_controle,chave_nfe) values ('" & _idLojaCadastro & "','" & _numeroControle & "','" & EscapaSql(_chaveAcesso) & "')")
                    Case DocumentoReferenciado.Eletronico_Produtor_Rural_55_46_4
                        ConsultaMysqlParametros("insert into gw_nota_referenciado (idloja,numero_controle,modelo_referenciado,ecf_nECF,ecf_nCOO,modeloa_anomes) values (@p0,@p1,@p2,@p3,@p4,@p5)", _idLojaCadastro, _numeroControle, ObterNomeTipoDocumento(), If(_serieDoc, ""), If(_numeroDocumento, ""), If(_modelo1AAnoMes, ""))
                    Case DocumentoReferenciado.Eletronico_Modelo_SAT
                        RealizaConecaoMysqlDataTable("insert into gw_nota_referenciado (idloja,numero_controle,chave_nfe) values ('" & _idLojaCadastro & "','" & _numeroControle & "','" & EscapaSql(_chaveAcesso) & "')")
                    Case Else
                        Throw New Exception("Modelo não informado!")
                End Select

                ' The insert's result is not used to learn the new id, so the row is read back
                ' with the same filter as the first lookup.
                Select Case _modeloRefenciado
                    Case DocumentoReferenciado.Eletronico_Modelo_CF_ECF
                        dt = RealizaConecaoMysqlDataTable("select id from gw_nota_referenciado where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and ecf_nECF='" & EscapaSql(_serieDoc) & "' and ecf_nCOO='" & EscapaSql(_numeroDocumento) & "'")
                    Case DocumentoReferenciado.Modelo_1A
                        dt = ConsultaMysqlParametros("select id from gw_nota_referenciado where excluido=0 and idloja=@p0 and numero_controle=@p1 and modelo_referenciado=@p2 and ecf_nECF=@p3 and ecf_nCOO=@p4 and modeloa_anomes=@p5", _idLojaCadastro, _numeroControle, ObterNomeTipoDocumento(), If(_serieDoc, ""), If(_numeroDocumento, ""), If(_modelo1AAnoMes, ""))
                    Case DocumentoReferenciado.Eletronico_Modelo_NFCE
                        dt = RealizaConecaoMysqlDataTable("select id from gw_nota_referenciado where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and chave_nfe='" & EscapaSql(_chaveAcesso) & "'")
                    Case DocumentoReferenciado.Eletronico_Modelo_NFE
                        dt = RealizaConecaoMysqlDataTable("select id from gw_nota_referenciado where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and chave_nfe='" & EscapaSql(_chaveAcesso) & "'")
                    Case DocumentoReferenciado.Eletronico_Produtor_Rural_55_46_4
                        dt = ConsultaMysqlParametros("select id from gw_nota_referenciado where excluido=0 and idloja=@p0 and numero_controle=@p1 and modelo_referenciado=@p2 and ecf_nECF=@p3 and ecf_nCOO=@p4 and modeloa_anomes=@p5", _idLojaCadastro, _numeroControle, ObterNomeTipoDocumento(), If(_serieDoc, ""), If(_numeroDocumento, ""), If(_modelo1AAnoMes, ""))
                    Case DocumentoReferenciado.Eletronico_Modelo_SAT
                        dt = RealizaConecaoMysqlDataTable("select id from gw_nota_referenciado where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and chave_nfe='" & EscapaSql(_chaveAcesso) & "'")
                    Case Else
                        Throw New Exception("Modelo não informado!")
                End Select
                If dt.Rows.Count > 0 Then
                    _idLancamento = dt.Rows(0)("id")
                Else
                    ' Reached only if the freshly inserted row cannot be found again by its own
                    ' key columns.
                    Throw New Exception("Não foi possível selecionar o registro!")
                End If
            End If
            ' Runs for found and new rows alike. Saving an existing document again therefore
            ' overwrites its register number, operator, both timestamps, model text and year/month
            ' with the current values.
            RealizaConecaoMysqlDataTable("update gw_nota_referenciado set numero_caixa='" & mdllicenca.NumeroCaixa & "',codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & EscapaSql(NomeUsuarioAbertura) & "',datahora='" & ObterDataHoraPadraoMysql() & "',data_base='" & ObterDataAtualPadraoMysql() & "',modelo_referenciado='" & ObterNomeTipoDocumento() & "',modeloa_anomes='" & EscapaSql(_modelo1AAnoMes) & "' where id='" & _idLancamento & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Maps the enum to the text stored in modelo_referenciado, e.g.
    ''' Eletronico_Produtor_Rural_55_46_4 gives "PRODUTOR RURAL". For model 1/1A and rural producer
    ''' documents this text is also a match key, so changing a returned string stops rows saved
    ''' earlier from matching.
    ''' </summary>
    Public Function ObterNomeTipoDocumento() As String
        Try
            Select Case _modeloRefenciado
                Case DocumentoReferenciado.Eletronico_Modelo_CF_ECF
                    Return "ECF"
                Case DocumentoReferenciado.Modelo_1A
                    Return "MODELO 1/1A"
                Case DocumentoReferenciado.Eletronico_Modelo_NFCE
                    Return "NFCE"
                Case DocumentoReferenciado.Eletronico_Modelo_NFE
                    Return "NFE"
                Case DocumentoReferenciado.Eletronico_Produtor_Rural_55_46_4
                    Return "PRODUTOR RURAL"
                Case DocumentoReferenciado.Eletronico_Modelo_SAT
                    Return "SAT"
                Case Else
                    ' An unset or unmapped model fails here. Because GravaDocumento calls this
                    ' inside its lookup, the failure comes before any insert.
                    Throw New Exception("Modelo não informado!")
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    Public Function CarregaListaDocumetoReferenciado() As DataTable
        Try
            ' Returns every column of the active rows for this store and control number; the query
            ' sets no ORDER BY, so row order is not fixed.
            Return RealizaConecaoMysqlDataTable("select * from gw_nota_referenciado where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
