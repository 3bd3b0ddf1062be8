' Builds the buyer dest block for a fiscal coupon from the CPF or CNPJ and customer name saved on
' an order, looking the order up in one of three MySQL tables chosen by sales sector. Alongside
' the text it fills an NFe.Classes dest object and a no-freight transp object, and attaches both
' to NFeDoc._NfeNFCe.infNFe, creating infNFe first when it is Nothing. In homologation mode the
' returned text still carries the real customer data, while the attached dest gets fixed test
' values. EscapaValorSql escapes every value placed inside the SQL string literals.
Imports NFe.Classes
Imports MySql.Data.MySqlClient
Partial Module mdl_sat
    ''' <summary>
    ''' Returns the &lt;dest&gt; XML fragment and also sets the buyer and freight data on NFeDoc as
    ''' a side effect. On failure the exception is passed on to the caller.
    ''' </summary>
    Public Function XmldestDestinatario(ByVal NumeroPedidoSat As String, ByVal SetorVenda As String, Optional ByVal CancelamentoCupom As Boolean = False) As String
        Try
            Dim StrXML As String = ""
            Dim TbCliente As New DataTable
            Dim CPFenviado As Boolean
            StrXML = "<dest>" & vbCrLf
            ' The freight mode is always set to no freight, and this object is attached to infNFe
            ' at the end in every mode, after the dest handling.
            Dim Transf As New NFe.Classes.Informacoes.Transporte.transp
            Transf.modFrete = NFe.Classes.Informacoes.Transporte.ModalidadeFrete.mfSemFrete
            Dim Dest As New NFe.Classes.Informacoes.Destinatario.dest(NFeDoc.Configuracao.VersaoNFeAutorizacao)
            Dim TipoPessoa As String = ""
            CPFenviado = False
            ' An unknown sector runs no query, so TbCliente stays an empty table and no CPF, CNPJ
            ' or name is written. The result is then just the opening and closing dest tags.
            Select Case SetorVenda
                Case "DELIVERY"
                    ' The cpf_cnpj<>'' filter means any returned row has a document, and only the
                    ' first row is read below.
                    TbCliente = RealizaConecaoMysqlDinamicaDataTable("select codigo_cliente,nome_cliente,cpf_cnpj from gw_pedidodelivery_local where excluido=0 and numero_pedido='" & EscapaValorSql(NumeroPedidoSat) & "' and idloja='" & EscapaValorSql(Idloja) & "' and cpf_cnpj<>''", 1)
                Case "BALCAO"
                    TbCliente = RealizaConecaoMysqlDinamicaDataTable("select codigo_cliente,nome_cliente,cpf_cnpj from gw_balcao_temp where excluido=0 and numero_pedido='" & EscapaValorSql(NumeroPedidoSat) & "' and idloja='" & EscapaValorSql(Idloja) & "' and cpf_cnpj<>''", 1)
                Case "MESA", "CARTAO"
                    TbCliente = RealizaConecaoMysqlDinamicaDataTable("select codigo_cliente,nome_cliente,cpf_cnpj from gw_mov_mesas where excluido=0 and numero_pedido='" & EscapaValorSql(NumeroPedidoSat) & "' and idloja='" & EscapaValorSql(Idloja) & "' and cpf_cnpj<>''", 1)
            End Select
            ' Outside homologation the dest object mirrors the XML text, and it is attached to
            ' infNFe only when a customer row was found.
            If SatemHomologacao = False Then
                If TbCliente.Rows.Count > 0 Then
                    ' An 11-character document is taken as a CPF. Any other length, for example a
                    ' 14-character one, is written as a CNPJ.
                    If TbCliente.Rows(0).Item("cpf_cnpj").Length = 11 Then
                        StrXML = StrXML & "<CPF>" & TbCliente.Rows(0).Item("cpf_cnpj") & "</CPF>" & vbCrLf
                        Dest.CPF = TbCliente.Rows(0).Item("cpf_cnpj")
                        TipoPessoa = "<CPF>" & TbCliente.Rows(0).Item("cpf_cnpj") & "</CPF>"
                        CPFenviado = True
                    Else
                        CPFenviado = True
                        TipoPessoa = "<CNPJ>" & TbCliente.Rows(0).Item("cpf_cnpj") & "</CNPJ>"
                        StrXML = StrXML & "<CNPJ>" & TbCliente.Rows(0).Item("cpf_cnpj") & "</CNPJ>" & vbCrLf
                        Dest.CNPJ = TbCliente.Rows(0).Item("cpf_cnpj")
                    End If
                    ' A DBNull or empty name falls back to NAO INFORMADO. A real name is escaped
                    ' for XML special characters in the text but stored unescaped on Dest.
                    If Not IsDBNull(TbCliente.Rows(0).Item("nome_cliente")) AndAlso TbCliente.Rows(0).Item("nome_cliente") <> "" Then
                        StrXML = StrXML & "<xNome>" & System.Security.SecurityElement.Escape(CStr(TbCliente.Rows(0).Item("nome_cliente"))) & "</xNome>" & vbCrLf
                        Dest.xNome = TbCliente.Rows(0).Item("nome_cliente")
                    Else
                        StrXML = StrXML & "<xNome>NAO INFORMADO</xNome>" & vbCrLf
                        Dest.xNome = "NAO INFORMADO"
                    End If
                    Dest.indIEDest = NFe.Classes.Informacoes.Destinatario.indIEDest.NaoContribuinte
                    ' infNFe may not exist yet when this runs, so it is created before dest is
                    ' assigned to avoid a null reference.
                    If IsNothing(NFeDoc._NfeNFCe.infNFe) = True Then
                        Dim infNFeDest As New NFe.Classes.Informacoes.infNFe
                        NFeDoc._NfeNFCe.infNFe = infNFeDest
                        NFeDoc._NfeNFCe.infNFe.dest = Dest
                    Else
                        NFeDoc._NfeNFCe.infNFe.dest = Dest
                    End If
                End If
            Else
                ' The XML text still gets the real customer document and name, but the dest object
                ' below receives fixed values whether or not a row was found.
                If TbCliente.Rows.Count > 0 Then
                    If TbCliente.Rows(0).Item("cpf_cnpj").Length = 11 Then
                        StrXML = StrXML & "<CPF>" & TbCliente.Rows(0).Item("cpf_cnpj") & "</CPF>" & vbCrLf
                        TipoPessoa = "<CPF>" & TbCliente.Rows(0).Item("cpf_cnpj") & "</CPF>"
                        CPFenviado = True
                    Else
                        CPFenviado = True
                        TipoPessoa = "<CNPJ>" & TbCliente.Rows(0).Item("cpf_cnpj") & "</CNPJ>"
                        StrXML = StrXML & "<CNPJ>" & TbCliente.Rows(0).Item("cpf_cnpj") & "</CNPJ>" & vbCrLf
                    End If
                    If Not IsDBNull(TbCliente.Rows(0).Item("nome_cliente")) AndAlso TbCliente.Rows(0).Item("nome_cliente") <> "" Then
                        StrXML = StrXML & "<xNome>" & System.Security.SecurityElement.Escape(CStr(TbCliente.Rows(0).Item("nome_cliente"))) & "</xNome>" & vbCrLf
                    Else
                        StrXML = StrXML & "<xNome>NAO INFORMADO</xNome>" & vbCrLf
                    End If
                End If
                Dest.CNPJ = "99999999000191"
                Dest.xNome = "NF-E EMITIDA EM AMBIENTE DE HOMOLOGACAO - SEM VALOR FISCAL"
                Dest.indIEDest = NFe.Classes.Informacoes.Destinatario.indIEDest.NaoContribuinte
                ' In homologation Dest is attached even when no customer row exists.
                If IsNothing(NFeDoc._NfeNFCe.infNFe) = True Then
                    Dim infNFeDest As New NFe.Classes.Informacoes.infNFe
                    NFeDoc._NfeNFCe.infNFe = infNFeDest
                    NFeDoc._NfeNFCe.infNFe.dest = Dest
                Else
                    NFeDoc._NfeNFCe.infNFe.dest = Dest
                End If
            End If
            ' The infNFe null check is repeated because, in production with no customer row,
            ' nothing above has created it.
            If IsNothing(NFeDoc._NfeNFCe.infNFe) = True Then
                Dim infNFe As New NFe.Classes.Informacoes.infNFe
                NFeDoc._NfeNFCe.infNFe = infNFe
                NFeDoc._NfeNFCe.infNFe.transp = Transf
            Else
                NFeDoc._NfeNFCe.infNFe.transp = Transf
            End If
            ' On cancellation an empty dest element is returned whether or not a document was
            ' found, yet NFeDoc has already received dest and transp above.
            If CancelamentoCupom = True Then
                If CPFenviado = True Then
                    Return "<dest></dest>" & vbCrLf
                Else
                    Return "<dest></dest>" & vbCrLf
                End If
            Else
                StrXML = StrXML & "</dest>" & vbCrLf
                Return StrXML
            End If
        Catch ex As Exception
            ' Throw without an argument rethrows the same exception with its original stack trace.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns an empty string for Nothing so the concatenated query still gets a literal.
    ''' Otherwise MySqlHelper.EscapeString escapes quotes and backslashes for use inside a
    ''' single-quoted MySQL literal.
    ''' </summary>
    Private Function EscapaValorSql(ByVal Valor As String) As String
        If Valor Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(Valor)
    End Function
End Module
