' Reads an NF-e XML file from disk to fill the shared Destinatario and Emitente objects of this
' partial class. Each function opens the file twice, once into an XmlDocument and once into a
' DataSet. It then points a BindingSource at DataSet tables and reads the current row of each
' section. A missing field becomes an empty string instead of stopping the load, while other
' failures are rethrown as a new Exception carrying only the original message.
Imports System.Xml

Partial Public Class cls_entrada_nota

    ''' <summary>
    ''' Fills Destinatario from the dest and enderDest sections. The only Return gives True, so a
    ''' caller sees either True or an exception, never False.
    ''' </summary>
    Private Function LerXmlDestinatario(ByVal CaminhoArquivoXml As String) As Boolean
        Try
            Dim leitorConfig As New XmlReaderSettings()
            ' Ignoring DTDs and clearing the resolver means DTD declarations and external
            ' references in the file are not fetched while parsing.
            leitorConfig.DtdProcessing = DtdProcessing.Ignore
            leitorConfig.XmlResolver = Nothing

            Dim xmlnota As New XmlDocument
            Using leitor As XmlReader = XmlReader.Create(CaminhoArquivoXml, leitorConfig)
                xmlnota.Load(leitor)
            End Using

            ' ReadXml infers one DataTable per complex element, named after the element (for
            ' example infNFe, dest, enderDest). It gets a fresh reader because the first one was
            ' disposed by its Using block.
            Dim dadosxml As New DataSet

            Using leitor As XmlReader = XmlReader.Create(CaminhoArquivoXml, leitorConfig)
                dadosxml.ReadXml(leitor)
            End Using

            ' Switching DataMember makes Current point at the current row of the named table.
            ' Naming a table the DataSet lacks makes the assignment throw, which the outer Catch
            ' rethrows.
            Dim Dados As New BindingSource
            Dados.DataSource = dadosxml
            Dados.DataMember = "infNFe"

            'Destinatário
            Dados.DataMember = "dest"

            ' Progress is reported only when Ultilitario exists, with value 1 of 1 and a status
            ' message.
            If Not IsNothing(Ultilitario) Then Ultilitario.BarraProgressoEditaValor(1, 1, "Carregando dados destinatário aguarde...")

            ' A missing column makes the indexer throw, and the inline Catch stores "" instead. If
            ' the table has no rows, Current is Nothing and the access also throws, so the field
            ' likewise ends up as "".
            Try : Destinatario.CNPJ = Dados.Current("CNPJ").ToString : Catch ex As Exception : Destinatario.CNPJ = "" : End Try
            Try : Destinatario.xNome = Dados.Current("xNome").ToString : Catch ex As Exception : Destinatario.xNome = "" : End Try
            Try : Destinatario.indIEDest = Dados.Current("indIEDest").ToString : Catch ex As Exception : Destinatario.indIEDest = "" : End Try
            Try : Destinatario.IE = Dados.Current("IE").ToString : Catch ex As Exception : Destinatario.IE = "" : End Try

            ' Address fields live in their own inferred table, so the row source must change
            ' before they are read.
            Dados.DataMember = "enderDest"

            Try : Destinatario.xLgr = Dados.Current("xLgr").ToString : Catch ex As Exception : Destinatario.xLgr = "" : End Try
            Try : Destinatario.nro = Dados.Current("nro").ToString : Catch ex As Exception : Destinatario.nro = "" : End Try
            Try : Destinatario.xCpl = Dados.Current("xCpl").ToString : Catch ex As Exception : Destinatario.xCpl = "" : End Try
            Try : Destinatario.xBairro = Dados.Current("xBairro").ToString : Catch ex As Exception : Destinatario.xBairro = "" : End Try
            Try : Destinatario.cMun = Dados.Current("cMun").ToString : Catch ex As Exception : Destinatario.cMun = "" : End Try
            Try : Destinatario.xMun = Dados.Current("xMun").ToString : Catch ex As Exception : Destinatario.xMun = "" : End Try
            Try : Destinatario.UF = Dados.Current("UF").ToString : Catch ex As Exception : Destinatario.UF = "" : End Try
            Try : Destinatario.CEP = Dados.Current("CEP").ToString : Catch ex As Exception : Destinatario.CEP = "" : End Try
            Try : Destinatario.cPais = Dados.Current("cPais").ToString : Catch ex As Exception : Destinatario.cPais = "" : End Try
            Try : Destinatario.xPais = Dados.Current("xPais").ToString : Catch ex As Exception : Destinatario.xPais = "" : End Try
            Try : Destinatario.fone = Dados.Current("fone").ToString : Catch ex As Exception : Destinatario.fone = "" : End Try

            Return True
        Catch ex As Exception
            ' Inner errors reach here only from the reader, the DataSet or a DataMember switch,
            ' since every field read already catches its own errors.
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Mirrors LerXmlDestinatario for the emit and enderEmit sections, also reading xFant and CRT.
    ''' Text fields are uppercased, while CNPJ, IE, CRT, CEP, cPais and fone are stored as read.
    ''' </summary>
    Private Function LerXmlEmitente(ByVal CaminhoArquivoXml As String) As Boolean
        Try
            Dim leitorConfig As New XmlReaderSettings()
            leitorConfig.DtdProcessing = DtdProcessing.Ignore
            leitorConfig.XmlResolver = Nothing

            Dim xmlnota As New XmlDocument
            Using leitor As XmlReader = XmlReader.Create(CaminhoArquivoXml, leitorConfig)
                xmlnota.Load(leitor)
            End Using

            Dim dadosxml As New DataSet

            Using leitor As XmlReader = XmlReader.Create(CaminhoArquivoXml, leitorConfig)
                dadosxml.ReadXml(leitor)
            End Using

            Dim Dados As New BindingSource
            Dados.DataSource = dadosxml
            Dados.DataMember = "infNFe"

            'Emitente
            Dados.DataMember = "emit"

            If Not IsNothing(Ultilitario) Then Ultilitario.BarraProgressoEditaValor(1, 1, "Carregando dados emitente aguarde...")

            Try : Emitente.CNPJ = Dados.Current("CNPJ").ToString : Catch ex As Exception : Emitente.CNPJ = "" : End Try
            ' UCase runs after ToString, so "Loja Centro" is stored as "LOJA CENTRO". A missing
            ' element still falls to "".
            Try : Emitente.xNome = UCase(Dados.Current("xNome").ToString) : Catch ex As Exception : Emitente.xNome = "" : End Try
            Try : Emitente.xFant = UCase(Dados.Current("xFant").ToString) : Catch ex As Exception : Emitente.xFant = "" : End Try
            Try : Emitente.IE = Dados.Current("IE").ToString : Catch ex As Exception : Emitente.IE = "" : End Try
            Try : Emitente.CRT = Dados.Current("CRT").ToString : Catch ex As Exception : Emitente.CRT = "" : End Try

            ' Same table switch as for the recipient, now to the issuer's address table.
            Dados.DataMember = "enderEmit"

            Try : Emitente.xLgr = UCase(Dados.Current("xLgr").ToString) : Catch ex As Exception : Emitente.xLgr = "" : End Try
            Try : Emitente.nro = UCase(Dados.Current("nro").ToString) : Catch ex As Exception : Emitente.nro = "" : End Try
            Try : Emitente.xCpl = UCase(Dados.Current("xCpl").ToString) : Catch ex As Exception : Emitente.xCpl = "" : End Try
            Try : Emitente.xBairro = UCase(Dados.Current("xBairro").ToString) : Catch ex As Exception : Emitente.xBairro = "" : End Try
            Try : Emitente.cMun = UCase(Dados.Current("cMun").ToString) : Catch ex As Exception : Emitente.cMun = "" : End Try
            Try : Emitente.xMun = UCase(Dados.Current("xMun").ToString) : Catch ex As Exception : Emitente.xMun = "" : End Try
            Try : Emitente.UF = UCase(Dados.Current("UF").ToString) : Catch ex As Exception : Emitente.UF = "" : End Try
            Try : Emitente.CEP = Dados.Current("CEP").ToString : Catch ex As Exception : Emitente.CEP = "" : End Try
            Try : Emitente.cPais = Dados.Current("cPais").ToString : Catch ex As Exception : Emitente.cPais = "" : End Try
            Try : Emitente.xPais = UCase(Dados.Current("xPais").ToString) : Catch ex As Exception : Emitente.xPais = "" : End Try
            Try : Emitente.fone = Dados.Current("fone").ToString : Catch ex As Exception : Emitente.fone = "" : End Try

            Return True
        Catch ex As Exception
            ' Only the message survives here, so callers cannot tell a missing file from malformed
            ' XML by exception type.
            Throw New Exception(ex.Message)
        End Try
    End Function
End Class
