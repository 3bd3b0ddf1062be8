' Provides shared query and helper routines for the rest of the program: stock and purchase-price
' lookups, a per-register ticket number, e-mail settings, combo filling, text padding, CPF/CNPJ
' checks, file saving and the table of stores the user can work in. Most database routines filter
' by the current store in Idloja and write their results into module-level fields such as
' emailCredenciais, LojasEmpresa and the company fields. CarregaLojasAtendimento must run once
' before CarregaEmpresaAtende, which copies one of its rows back into those company fields and so
' changes Idloja for every later query. Except in CarregaLojasAtendimento, errors are logged with
' GravaErroGeral or shown, and the function returns a default value instead of throwing.
Imports System.Net.Mail
Imports System.Drawing.Drawing2D
Imports System.IO
Imports System.Text.RegularExpressions
Imports BoletoNet
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Drawing.Imaging.ImageFormat
Imports DevExpress.XtraNavBar
Imports System.Net
Partial Module MdlFuncoesGerais
#Region "Funcionalidades Gerais"

#End Region


#Region "Envio de Email"
    ''' <summary>
    ''' Holds a NetworkCredential built by CarregaInformacoesEmail from the operator's stored login
    ''' and password; it stays Nothing until that routine finds a complete e-mail configuration row.
    ''' </summary>
    Public emailCredenciais As Object

#End Region

#Region "Funcionalidades de Produtos"
    ''' <summary>
    ''' Retorna a Menor Quantidade de Estoque Permitida na Loja
    ''' </summary>
    Public Function ObterEstoqueMinimoProduto(vCodigoProduto As Double) As Double
        Try
            Dim dtEstoqueMinimo As New DataTable
            ' Only rows of the current store that are not marked deleted count; the product code
            ' is sent as quoted text.
            dtEstoqueMinimo = RealizaConecaoMysqlDataTable("SELECT qtd_estoque_minima FROM gw_produto WHERE codigo='" & vCodigoProduto & "' AND idloja='" & Idloja & "' AND excluido=0")

            If dtEstoqueMinimo.Rows.Count = 0 Then
                ' The string "0" is converted implicitly to the Double return type, so an unknown
                ' product yields 0.
                Return "0"
            End If

            Return dtEstoqueMinimo.Rows(0).Item("qtd_estoque_minima")
        Catch ex As Exception
            ' After logging, the function leaves without a Return and so yields the Double
            ' default, 0.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Function

    Public Function ObterUltimoPrecoProduto(vCodigoProduto As Double) As Double
        Try
            Dim dtPreco As New DataTable
            ' Takes the newest finished, non-deleted purchase line for the product in this store,
            ' treating the highest id as the most recent.
            dtPreco = RealizaConecaoMysqlDataTable("SELECT vUnCom FROM gw_compras_produto WHERE codigo_produto='" & vCodigoProduto & "' AND idloja='" & Idloja & "' AND excluido=0 AND finalizado=1 ORDER BY id DESC LIMIT 0,1")
            If dtPreco.Rows.Count > 0 Then
                Return dtPreco.Rows(0).Item("vUnCom")
            Else
                Return 0.0
            End If
        Catch ex As Exception
            ' After logging, the function yields 0 as the default Double.
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Function

    Public Function BilheteiroGerarNumero() As String
        Try
            'Garantir que hajá somente 1 numero.
            RealizaConecaoMysqlDataTable("insert into gw_bilheteiro_numero (numero_caixa) values ('" & NumeroCaixa & "')")
            Dim resRetorno As New DataTable
            ' Reads back the highest id for this register only, so inserts made by other registers
            ' do not change the result.
            resRetorno = RealizaConecaoMysqlDataTable("select id from gw_bilheteiro_numero where numero_caixa='" & NumeroCaixa & "' order by id desc limit 0,1")

            If resRetorno.Rows.Count > 0 Then
                'EXCLUI OS OUTRO NUMEROS ANTERIORES
                RealizaConecaoMysqlDataTable("delete from gw_bilheteiro_numero where id<'" & resRetorno.Rows(0).Item("id") & "' and numero_caixa='" & NumeroCaixa & "'")
                Return resRetorno.Rows(0).Item("id")
            Else
                ' An empty string means no row could be read back; on an exception the function
                ' returns Nothing.
                Return ""
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Function
#End Region

#Region "Funções de Email"

    ''' <summary>
    ''' Carrega as informações para envio de email contidas no cadastro do usuario
    ''' </summary>
    Public Sub CarregaInformacoesEmail()
        Try
            Dim DtConfEmail As New DataTable
            Dim caLogin, caSenha As String
            ' Only the opening operator's contact rows with SMTP server, password and port all
            ' filled are accepted, and only the first such row is used.
            DtConfEmail = RealizaConecaoMysqlDataTable("SELECT email, email_smtp, email_senha, email_porta, email_requer_autenticacao FROM gw_contatos_gerais WHERE excluido = 0 AND idloja = '" & Idloja & "' AND (descricao_setor = 'Cadastro Operadores' OR descricao_setor = 'Operadores') AND codigo_setor = '" & CodigoUsuarioAbertura & "' AND email_smtp <> '' AND email_senha <> '' AND email_porta <> ''")
            If DtConfEmail.Rows.Count > 0 Then
                caLogin = DtConfEmail.Rows(0).Item("email")
                caSenha = DtConfEmail.Rows(0).Item("email_senha")
                ' If no row matches, emailCredenciais, emailPorta, emailSSl and emailHost keep
                ' whatever values they already had.
                emailCredenciais = New NetworkCredential(caLogin, caSenha)
                ' IIf evaluates both branches before choosing, and an empty port maps to 0.
                emailPorta = IIf(DtConfEmail.Rows(0).Item("email_porta") = "", 0, DtConfEmail.Rows(0).Item("email_porta"))
                ' A stored 0 turns emailSSl off; any other value turns it on.
                emailSSl = IIf(DtConfEmail.Rows(0).Item("email_requer_autenticacao") = 0, False, True)
                emailHost = DtConfEmail.Rows(0).Item("email_smtp")
            End If
            DtConfEmail = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub

#End Region

#Region "Cadastro Empresas"
    Public Sub CarregaEmpresaCombo(Combo As DevExpress.XtraEditors.ComboBoxEdit)
        Try
            ' The list is cleared first, so repeated calls do not duplicate entries.
            Combo.Properties.Items.Clear()
            Dim dtEmpresa As DataTable
            dtEmpresa = RealizaConecaoMysqlDataTable("SELECT idloja, fantasia FROM gw_empresasatende ORDER BY fantasia ASC")
            If dtEmpresa.Rows.Count > 0 Then
                For i As Integer = 0 To dtEmpresa.Rows.Count - 1
                    ' Each item is "idloja|fantasia", for example "3|Loja Centro", so the store id
                    ' can be recovered by splitting the text at the pipe.
                    Combo.Properties.Items.Add(dtEmpresa.Rows(i).Item("idloja") & "|" & dtEmpresa.Rows(i).Item("fantasia"))
                Next
            End If
            dtEmpresa = Nothing
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
#End Region

    Public Function ObterDiaSemana(DataProcura As DateTime) As String
        Try
            ' DayOfWeek counts from Sunday as 0, so a Wednesday date gives 3 and returns "Qua".
            Select Case DataProcura.DayOfWeek
                Case 0
                    Return "Dom"
                Case 1
                    Return "Seg"
                Case 2
                    Return "Ter"
                Case 3
                    Return "Qua"
                Case 4
                    Return "Qui"
                Case 5
                    Return "Sex"
                Case 6
                    Return "Sab"
            End Select
        Catch ex As Exception
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Pads ConteudoCampo to QtdCampos characters by adding ValorPreenchimento once for each
    ''' missing character, on the left or, when Invertido is set, on the right. For example, ("42",
    ''' 5, "0") gives "00042" and with Invertido gives "42000". Input that is already long enough is
    ''' returned unchanged, not cut. A fill text longer than one character makes the result longer
    ''' than QtdCampos.
    ''' </summary>
    Public Function PreecheCampos(ConteudoCampo As String, QtdCampos As Integer, ValorPreenchimento As String, Optional Invertido As Boolean = False) As String
        Try
            QtdCampos = QtdCampos - Len(ConteudoCampo)
            If QtdCampos > 0 Then
                For i As Integer = 1 To QtdCampos
                    If Not Invertido Then
                        ConteudoCampo = ValorPreenchimento & ConteudoCampo
                    Else
                        ConteudoCampo = ConteudoCampo & ValorPreenchimento
                    End If
                Next
                Return ConteudoCampo
            Else
                Return ConteudoCampo
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Function

    ''' <summary>
    ''' Função para validação do CPF e CNPJ
    ''' </summary>
    ''' <param name="CpfCnpj">Conteúdo a ser analisado</param>
    Public Function ValidacaoCPFCNPJ(CpfCnpj As String) As Boolean
        Try
            Dim k, soma, resto As Integer
            Dim _nulos As String() = {"11111111111", "22222222222", "33333333333", "44444444444", "55555555555", "66666666666", "77777777777",
                                      "88888888888", "99999999999", "00000000000000", "00000000000"}

            ' Only spaces are removed. Dots, dashes or slashes remain, so formatted input either
            ' fails the length test or throws when converted to a digit, and the Catch then
            ' returns False.
            CpfCnpj = CpfCnpj.Trim() ' Tira os espaços
            If CpfCnpj.Length = 11 Or CpfCnpj.Length = 14 Then
                If CpfCnpj.Length = 11 Then
                    ' Strings of eleven equal digits pass the check-digit arithmetic, so they are
                    ' rejected here first.
                    For k = 0 To _nulos.Length - 1
                        If (CpfCnpj.Length = 11) And (_nulos(k).Equals(CpfCnpj)) Then
                            Return False
                        End If
                    Next
                    ' Pass k=0 weights the first 9 digits 10 down to 2 and checks digit 10; pass
                    ' k=1 weights the first 10 digits 11 down to 2 and checks digit 11. For
                    ' example, for 11144477735 the first sum is 162, 162 mod 11 is 8, and 11-8=3
                    ' matches the tenth digit. The second sum is 204, with remainder 6, and 11-6=5
                    ' matches the last digit.
                    For k = 0 To 1
                        soma = 0
                        For I As Integer = 0 To (8 + k)
                            soma = soma + (CInt(CpfCnpj.Substring(I, 1)) * ((10 + k) - I))
                        Next
                        ' soma - Int(soma/11)*11 is soma mod 11, so resto is 11 minus the
                        ' remainder; results of 10 or 11 map to the check digit 0.
                        resto = 11 - (soma - (Int(soma / 11) * 11))
                        If resto = 10 Or resto = 11 Then
                            resto = 0
                        End If
                        If resto <> CInt(CpfCnpj.Substring((9 + k), 1)) Then
                            Return False
                        End If
                    Next
                    Return True
                Else
                    ' Among the 14-digit strings, only the all-zero value is rejected by this
                    ' list.
                    For k = 0 To _nulos.Length - 1
                        If (CpfCnpj.Length = 14) And (_nulos(k).Equals(CpfCnpj)) Then
                            Return False
                        End If
                    Next

                    Dim tmpCnpj As Integer() = New Integer(13) {}
                    Dim soma2 As Integer

                    For k = 0 To tmpCnpj.Length - 1
                        ' Each character is converted implicitly to Integer; a non-digit throws
                        ' and ends in the Catch with False.
                        tmpCnpj(k) = CpfCnpj.Substring(k, 1)
                    Next
                    ' The first check digit weights the first 12 digits 5,4,3,2,9,8,7,6,5,4,3,2.
                    ' For 11222333000181 the sum is 102, 102 mod 11 is 3, and 11-3=8 matches the
                    ' 13th digit.
                    soma2 = tmpCnpj(0) * 5 + tmpCnpj(1) * 4 + tmpCnpj(2) * 3 + tmpCnpj(3) * 2 + tmpCnpj(4) * 9 + tmpCnpj(5) * 8 + tmpCnpj(6) * 7 + tmpCnpj(7) * 6 + tmpCnpj(8) * 5 + tmpCnpj(9) * 4 + tmpCnpj(10) * 3 + tmpCnpj(11) * 2
                    soma2 = soma2 - (11 * (Int(soma2 / 11)))

                    Dim resultado2 As Integer
                    ' A remainder of 0 or 1 gives check digit 0; any other remainder r gives 11-r.
                    If soma2 = 0 Or soma2 = 1 Then
                        resultado2 = 0
                    Else
                        resultado2 = 11 - soma2
                    End If

                    If resultado2 = tmpCnpj(12) Then
                        ' The second check digit weights all 13 digits 6,5,4,3,2,9,8,7,6,5,4,3,2.
                        ' For the same example the sum is 120, the remainder is 10, and 11-10=1
                        ' matches the last digit.
                        soma2 = tmpCnpj(0) * 6 + tmpCnpj(1) * 5 + tmpCnpj(2) * 4 + tmpCnpj(3) * 3 + tmpCnpj(4) * 2 + tmpCnpj(5) * 9 + tmpCnpj(6) * 8 + tmpCnpj(7) * 7 + tmpCnpj(8) * 6 + tmpCnpj(9) * 5 + tmpCnpj(10) * 4 + tmpCnpj(11) * 3 + tmpCnpj(12) * 2
                        soma2 = soma2 - (11 * (Int(soma2 / 11)))

                        Dim resultado22 As Integer
                        If soma2 = 0 Or soma2 = 1 Then
                            resultado22 = 0
                        Else
                            resultado22 = 11 - soma2
                        End If

                        If resultado22 = tmpCnpj(13) Then
                            Return True
                        Else
                            Return False
                        End If
                    Else
                        Return False
                    End If
                End If
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function SalvaArquivoDiretorio(StrConteudoArquivo As String, DiretorioGravacao As String, NomeArquivo As String) As Boolean
        Try
            Using salvatxt As New SaveFileDialog()
                ' The file is created in DiretorioGravacao under NomeArquivo, replacing any
                ' existing file of that name. WriteLine adds a line break after the content.
                Using escrevetxt As New StreamWriter(DiretorioGravacao & "\" & NomeArquivo)

                    escrevetxt.WriteLine(StrConteudoArquivo)
                    ' Returning inside Using still disposes the writer, which flushes the text to
                    ' disk before the caller sees True.
                    Return True
                End Using
            End Using
        Catch ex As Exception
            ' Failures are shown to the user in a message box instead of being logged, and the
            ' function returns False.
            MsgBox("Ocorreu um erro na gravação do arquivo!" & vbCrLf & ex.Message, Title:="Gw", Buttons:=MsgBoxStyle.Critical)
            Return False
        End Try
    End Function
    Public Sub CarregaLojasAtendimento()
        Try
            ' The columns are added with no existence check, so a second call fails on the
            ' duplicate names. Their order is the index order that CarregaEmpresaAtende reads.
            LojasEmpresa.Columns.Add("id", GetType(Double))
            LojasEmpresa.Columns.Add("Razao Social", GetType(String))
            LojasEmpresa.Columns.Add("Fantasia", GetType(String))
            LojasEmpresa.Columns.Add("Cep", GetType(String))
            LojasEmpresa.Columns.Add("Endereco", GetType(String))
            LojasEmpresa.Columns.Add("Numero", GetType(String))
            LojasEmpresa.Columns.Add("Complemento", GetType(String))
            LojasEmpresa.Columns.Add("Referencia", GetType(String))
            LojasEmpresa.Columns.Add("Bairro", GetType(String))
            LojasEmpresa.Columns.Add("Cidade", GetType(String))
            LojasEmpresa.Columns.Add("Estado", GetType(String))
            LojasEmpresa.Columns.Add("Uf", GetType(String))
            LojasEmpresa.Columns.Add("Contato", GetType(String))
            LojasEmpresa.Columns.Add("Telefone", GetType(String))
            LojasEmpresa.Columns.Add("Celular", GetType(String))
            LojasEmpresa.Columns.Add("Email", GetType(String))
            LojasEmpresa.Columns.Add("Site", GetType(String))
            LojasEmpresa.Columns.Add("Ie", GetType(String))
            LojasEmpresa.Columns.Add("Cnpj", GetType(String))
            LojasEmpresa.Columns.Add("LatLng", GetType(String))

            'Trecho para Carregar a Empresa cadastrada no sistema contratante.
            LojasEmpresa.Rows.Add(Idloja,
                                  RazaoSocial,
                                  NomeFantasia,
                                  CepEmpresa,
                                  EnderecoEmpresa,
                                  NumeroEmpresa,
                                  ComplementoEmpresa,
                                  ReferenciaEmpresa,
                                  BairroEmpresa,
                                  CidadeEmpresa,
                                  EstadoEmpresa,
                                  UfEmpresa,
                                  ContatoEmpresa,
                                  TelefoneEmpresa,
                                  CelularEmpresa,
                                  EmailAdministrativo,
                                  SiteEmpresa,
                                  IeEmpresa,
                                  CnpjEmpresa,
                                  LatLongEmpresa
                                  )

            ' The store count is read from section DADOS of the Gwlicenca.gws file. Section and
            ' key names pass through EncryptString with mode 1 before the lookup, and the value
            ' read passes through it with mode 2.
            Dim totalempresa As String = EncryptString("KEY", LeArquivoINI("Gwlicenca" & ".gws", EncryptString("KEY", "DADOS", 1), EncryptString("KEY", "totalmultempresa", 1), ""), 2)
            If IsNumeric(totalempresa) Then
                If CInt(totalempresa) > 0 Then
                    ' The sections read are EMPRESA0 up to EMPRESA(n-1); with totalmultempresa =
                    ' 2, sections EMPRESA0 and EMPRESA1 are read. A missing or non-numeric count
                    ' adds no rows.
                    For i As Integer = 0 To totalempresa - 1
                        Dim idlojaconf As String = EncryptString("KEY", LeArquivoINI("Gwlicenca" & ".gws", EncryptString("KEY", "EMPRESA" & i, 1), EncryptString("KEY", "idloja", 1), ""), 2)
                        ' A non-numeric id becomes "0", so such entries share id 0 in the table.
                        If Not IsNumeric(idlojaconf) Then
                            idlojaconf = "0"
                        End If

                        Dim razao As String = EncryptString("KEY", LeArquivoINI("Gwlicenca" & ".gws", EncryptString("KEY", "EMPRESA" & i, 1), EncryptString("KEY", "razao", 1), ""), 2)

                        Dim fantasia As String = EncryptString("KEY", LeArquivoINI("Gwlicenca" & ".gws", EncryptString("KEY", "EMPRESA" & i, 1), EncryptString("KEY", "fantasia", 1), ""), 2)

                        Dim cep As String = EncryptString("KEY", LeArquivoINI("Gwlicenca" & ".gws", EncryptString("KEY", "EMPRESA" & i, 1), EncryptString("KEY", "cep", 1), ""), 2)

                        Dim endereco As String = EncryptString("KEY", LeArquivoINI("Gwlicenca" & ".gws", EncryptString("KEY", "EMPRESA" & i, 1), EncryptString("KEY", "endereco", 1), ""), 2)

                        Dim numero As String = EncryptString("KEY", LeArquivoINI("Gwlicenca" & ".gws", EncryptString("KEY", "EMPRESA" & i, 1), EncryptString("KEY", "numero", 1), ""), 2)

                        Dim complemento As String = EncryptString("KEY", LeArquivoINI("Gwlicenca" & ".gws", EncryptString("KEY", "EMPRESA" & i, 1), EncryptString("KEY", "complemento", 1), ""), 2)

                        Dim referencia As String = EncryptString("KEY", LeArquivoINI("Gwlicenca" & ".gws", EncryptString("KEY", "EMPRESA" & i, 1), EncryptString("KEY", "referencia", 1), ""), 2)

                        Dim bairro As String = EncryptString("KEY", LeArquivoINI("Gwlicenca" & ".gws", EncryptString("KEY", "EMPRESA" & i, 1), EncryptString("KEY", "bairro", 1), ""), 2)

                        Dim cidade As String = EncryptString("KEY", LeArquivoINI("Gwlicenca" & ".gws", EncryptString("KEY", "EMPRESA" & i, 1), EncryptString("KEY", "cidade", 1), ""), 2)

                        Dim estado As String = EncryptString("KEY", LeArquivoINI("Gwlicenca" & ".gws", EncryptString("KEY", "EMPRESA" & i, 1), EncryptString("KEY", "estado", 1), ""), 2)

                        Dim uf As String = EncryptString("KEY", LeArquivoINI("Gwlicenca" & ".gws", EncryptString("KEY", "EMPRESA" & i, 1), EncryptString("KEY", "uf", 1), ""), 2)

                        Dim contato As String = EncryptString("KEY", LeArquivoINI("Gwlicenca" & ".gws", EncryptString("KEY", "EMPRESA" & i, 1), EncryptString("KEY", "contato", 1), ""), 2)

                        Dim telefone As String = EncryptString("KEY", LeArquivoINI("Gwlicenca" & ".gws", EncryptString("KEY", "EMPRESA" & i, 1), EncryptString("KEY", "telefone", 1), ""), 2)

                        Dim celular As String = EncryptString("KEY", LeArquivoINI("Gwlicenca" & ".gws", EncryptString("KEY", "EMPRESA" & i, 1), EncryptString("KEY", "celular", 1), ""), 2)

                        Dim email As String = EncryptString("KEY", LeArquivoINI("Gwlicenca" & ".gws", EncryptString("KEY", "EMPRESA" & i, 1), EncryptString("KEY", "email", 1), ""), 2)

                        Dim site As String = EncryptString("KEY", LeArquivoINI("Gwlicenca" & ".gws", EncryptString("KEY", "EMPRESA" & i, 1), EncryptString("KEY", "site", 1), ""), 2)

                        Dim ie As String = EncryptString("KEY", LeArquivoINI("Gwlicenca" & ".gws", EncryptString("KEY", "EMPRESA" & i, 1), EncryptString("KEY", "ie", 1), ""), 2)

                        Dim cnpj As String = EncryptString("KEY", LeArquivoINI("Gwlicenca" & ".gws", EncryptString("KEY", "EMPRESA" & i, 1), EncryptString("KEY", "cnpj", 1), ""), 2)

                        Dim latlng As String = EncryptString("KEY", LeArquivoINI("Gwlicenca" & ".gws", EncryptString("KEY", "EMPRESA" & i, 1), EncryptString("KEY", "latlng", 1), ""), 2)

                        ' The values follow the same column order as the first row; every field
                        ' except id stays text.
                        LojasEmpresa.Rows.Add(idlojaconf, razao, fantasia, cep, endereco, numero, complemento, referencia, bairro, cidade, estado, uf, contato, telefone, celular, email, site, ie, cnpj, latlng)
                    Next
                End If
            End If
        Catch ex As Exception
            ' Unlike the other routines, errors here are raised again with only the message kept,
            ' so callers must handle them.
            Throw New Exception(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Makes the store idLojaAtende of LojasEmpresa (the store switch of the main screen) the one in use:
    ''' its row goes into the company fields in the order of the columns of CarregaLojasAtendimento.
    ''' </summary>
    Public Sub CarregaEmpresaAtende(ByVal idLojaAtende As Object)
        ' Val turns the argument into a number, so non-numeric text looks for id 0. When several
        ' rows share an id, only the first is used.
        Dim ds() As DataRow = LojasEmpresa.Select("id = " & Val(idLojaAtende))
        ' An unknown id leaves every company field, and Idloja, exactly as it was.
        If ds.Length = 0 Then Exit Sub
        ' Reads column i of the matched row as text, turning database nulls into an empty string.
        Dim campo = Function(i As Integer) IIf(IsDBNull(ds(0).ItemArray(i)), "", ds(0).ItemArray(i)).ToString
        Idloja = campo(0)
        ' Keeps a numeric copy of the new store id alongside the text Idloja.
        FormSetorEstoqueLoja = Val(Idloja)
        RazaoSocial = campo(1)
        NomeFantasia = campo(2)
        CepEmpresa = campo(3)
        EnderecoEmpresa = campo(4)
        NumeroEmpresa = campo(5)
        ComplementoEmpresa = campo(6)
        ReferenciaEmpresa = campo(7)
        BairroEmpresa = campo(8)
        CidadeEmpresa = campo(9)
        EstadoEmpresa = campo(10)
        UfEmpresa = campo(11)
        ContatoEmpresa = campo(12)
        TelefoneEmpresa = campo(13)
        CelularEmpresa = campo(14)
        EmailAdministrativo = campo(15)
        SiteEmpresa = campo(16)
        IeEmpresa = campo(17)
        CnpjEmpresa = campo(18)
        LatLongEmpresa = campo(19)
    End Sub
    Public Function VerificaEmpresaUsuarioPerfil() As Boolean
        Try
            Dim DTconsultaEmpresa As New DataTable

            ' The table name is qualified with the evrafen schema, and the store id is compared
            ' unquoted.
            DTconsultaEmpresa = RealizaConecaoMysqlDataTable("SELECT * FROM evrafen.gw_perfil_empresas WHERE perfil='" & PerfildoOperadorLogado & "' AND idloja_config = " & Idloja & " and excluido = 0")

            ' True requires at least two matching rows, so a profile linked to exactly one entry
            ' for this store yields False.
            If DTconsultaEmpresa.Rows.Count > 1 Then
                Return True
            End If

            Return False

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
            ' Query failures are logged and treated as False.
            Return False
        End Try
    End Function
    Public Sub CarregaEstadosNomeCidade(Combo As DevExpress.XtraEditors.ComboBoxEdit)
        Try
            Dim dtValorAdicional As New DataTable
            ' Grouping by nome_uf returns one row per state name, sorted alphabetically.
            dtValorAdicional = RealizaConecaoMysqlDataTable("select * from gw_cad_municipio group by nome_uf order by nome_uf asc")
            If dtValorAdicional.Rows.Count > 0 Then
                For i As Integer = 0 To dtValorAdicional.Rows.Count - 1
                    ' Items are appended without clearing the combo first, so calling this twice
                    ' lists each state twice.
                    Combo.Properties.Items.Add(dtValorAdicional.Rows(i).Item("nome_uf"))
                Next
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub
End Module
