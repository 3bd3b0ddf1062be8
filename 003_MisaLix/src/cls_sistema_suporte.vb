Imports MisaLix.MdlFuncoesGerais
Imports System.Data.Odbc
Imports System.IO
Imports System.Text.RegularExpressions
Imports GwCadastro
Imports GwGestorDll

''' <summary>
''' Central object of the support module, covering service orders (OS), training groups, suggestion
''' documents, reminders, support operators and customer feedback. Callers set the public
''' properties, then call a method. The methods read and overwrite the same private fields, so call
''' order matters. For example, GeraOrdemServico fills NumerosOsGeradosImpressao, which
''' ImprimeOrdemServido then reads. GravaAtendimentoSuporte also replaces the technician fields that
''' GeraOrdemServico has to restore afterwards.
''' </summary>
Public Class cls_sistema_suporte

    ''' <summary>
    ''' Helper used for elapsed-time text, the weekday label, file upload and download, the remote
    ''' folder creation, the feedback web calls and the encryption of the link sent by e-mail.
    ''' </summary>
    Dim utilitarios As New cls_utilitarios

    ''' <summary>
    ''' Public so callers can read the customer data a method has just loaded. Each method sets
    ''' idLojaCadastro and Codigo before calling CarregaInformacoesClientes. The loaded name, legal
    ''' name, address, phone and e-mail then go into the OS, reminder, feedback and layout records.
    ''' </summary>
    Public Clientes As New cls_cadastro_cliente
    Dim operadores As New cls_cadastro_operadores
    ''' <summary>
    ''' Only ConsultaCliente uses this, to ask whether the customer has maintenance on record.
    ''' </summary>
    Dim gestor As New cls_gw_sistema_gestor
    ''' <summary>
    ''' Only ConsultaCliente uses this, to list the customer's open accounts.
    ''' </summary>
    Dim financeiro As New cls_financeiro_contas
    ''' <summary>
    ''' Only EnviaEmailCliente configures and sends this message object.
    ''' </summary>
    Dim email As New cls_email_padrao

    Dim _modulo As String
    Dim _subModulo As String
    ''' <summary>
    ''' Every query that filters by store uses this as its idloja value, so it must be set before
    ''' almost any call.
    ''' </summary>
    Dim _idLojaCadastro As Double
    Dim _statusInsercao As String
    Dim _codigoCliente As Double
    Dim _fantasiaCliente As String
    ''' <summary>
    ''' May hold several training titles separated by pipe for GravaModuloTreinamentoOs. That method
    ''' leaves only the last title here, which is why GeraOrdemServico restores it on every loop.
    ''' </summary>
    Dim _titulo As String
    ''' <summary>
    ''' Editor whose current document is saved as RTF, zipped and uploaded by GravaLayoutCliente and
    ''' GravaSugestaoOcorrencia. It must be assigned before either call or the save step fails.
    ''' </summary>
    Dim _texto As DevExpress.XtraRichEdit.RichEditControl
    Dim _versao As String
    Dim _prioridade As String
    ''' <summary>
    ''' Holds the zip name stored in the database. CarregaDocumentoSugestao replaces it with the
    ''' name of the extracted RTF.
    ''' </summary>
    Dim _nomeArquivoCarregamento As String
    Dim _numeroSugestao As Double
    Dim _codigoOperadorSuporte As Double
    Dim _sistemaEmpresa As String
    Dim _descricaoPendenciaFinanceira As String
    Dim _solicitante As String
    ''' <summary>
    ''' Current OS number. A value of zero or less makes GravaAtendimentoSuporte reuse an open OS or
    ''' create a new one. GeraOrdemServico resets it to zero after each OS it generates.
    ''' </summary>
    Dim _numeroAtendimento As Double
    Dim _ocorrencia As String
    Dim _solucao As String
    Dim _dataInicioAtendimento As Date
    Dim _horaInicioAtendimento As TimeSpan
    ''' <summary>
    ''' Start moment of the attendance. FinalizaAtendimento measures elapsed time from it, and the
    ''' feedback link and e-mail show it.
    ''' </summary>
    Dim _dataHoraInicioAtendimento As Date
    Dim _codigoTecnico As Double
    Dim _nomeTecnico As String
    Dim _tempoAtendimento As String
    Dim _ultimoAtendimentoData As String
    Dim _ultimoTecnicoAtendimento As String
    Dim _seuStatus As String
    ''' <summary>
    ''' Filled by VerificaProximoTecnico with the operator code of the free technician chosen next.
    ''' </summary>
    Dim _codigoProximoTecnico As Double
    Dim _motivoExclusao As String
    Dim _lembrete As String
    Dim _dataPrevisaoAgenda As Date
    Dim _horaPrevisaoAgenda As TimeSpan
    Dim _ordemSubModulo As Double
    Dim _descricaoGrupoTreinamento As String
    Dim _idRegistro As Double
    ''' <summary>
    ''' Number of standalone OS that GeraOrdemServico creates. Values of zero or below are replaced
    ''' by 1 and stay replaced.
    ''' </summary>
    Dim _qtdOsAvulsa As Double
    ''' <summary>
    ''' VINCULADA makes a failed customer load an error. Any other value lets the OS be saved even
    ''' when the customer cannot be loaded.
    ''' </summary>
    Dim _tipoOs As SuporteTipoOs
    ''' <summary>
    ''' Pipe-separated OS numbers. GeraOrdemServico appends to it without clearing it first.
    ''' </summary>
    Dim _numerosOsGeradosImpressao As String
    Dim _feedTexto As String
    Dim _fantasiaEmpresa As String
    Dim _razaoEmpresa As String
    Dim _emailCliente As String
    Dim _razaoCliente As String
    Dim _feed As Double
    Dim _nivelAtendimento As Double
    Dim _totalFeedBacks As String


    ''' <summary>
    ''' preenchida com os numeros de os separados por pipe (|)
    ''' </summary>
    Public Property NumerosOsGeradosImpressao As String
        Get
            Return _numerosOsGeradosImpressao
        End Get
        Set(value As String)
            _numerosOsGeradosImpressao = value
        End Set
    End Property

    ''' <summary>
    ''' propriedade obrigatória em você pode passar o tipo de os antes de Gerar a Os
    ''' </summary>
    Public Property TipoOs As SuporteTipoOs
        Get
            Return _tipoOs
        End Get
        Set(value As SuporteTipoOs)
            _tipoOs = value
        End Set
    End Property

    ''' <summary>
    ''' quantidade de os avulsa que você deseja gerar com um único codigo e modulo e títulos. quanto defini maior que zero este método ignora toda pesquisa de aberto e gera quantas foram definida
    ''' </summary>
    Public Property QtdOsAvulsa As Double
        Get
            Return _qtdOsAvulsa
        End Get
        Set(value As Double)
            _qtdOsAvulsa = value
        End Set
    End Property


    ''' <summary>
    ''' Codigo de referência do registro excluir ou edição
    ''' </summary>
    Public Property IdRegistro As Double
        Get
            Return _idRegistro
        End Get
        Set(value As Double)
            _idRegistro = value
        End Set
    End Property

    ''' <summary>
    ''' Written to the descricao column of the training group by GravaGrupoTreinamento.
    ''' </summary>
    Public Property DescricaoGrupoTreinamento As String
        Get
            Return _descricaoGrupoTreinamento
        End Get
        Set(value As String)
            _descricaoGrupoTreinamento = value
        End Set
    End Property

    ''' <summary>
    ''' Ordering value written to the ordem column of both training groups and suggestion modules.
    ''' </summary>
    Public Property OrdemSubModulo As Double
        Get
            Return _ordemSubModulo
        End Get
        Set(value As Double)
            _ordemSubModulo = value
        End Set
    End Property


    ''' <summary>
    ''' Combined with DataPrevisaoAgenda into the data_previsao, hora_previsao and datahora_previsao
    ''' columns when an OS is scheduled or rescheduled.
    ''' </summary>
    Public Property HoraPrevisaoAgenda As TimeSpan
        Get
            Return _horaPrevisaoAgenda
        End Get
        Set(value As TimeSpan)
            _horaPrevisaoAgenda = value
        End Set
    End Property

    ''' <summary>
    ''' Scheduling date. CarregaAtendimentoEncaminhado also uses it as the single day to list.
    ''' </summary>
    Public Property DataPrevisaoAgenda As Date
        Get
            Return _dataPrevisaoAgenda
        End Get
        Set(value As Date)
            _dataPrevisaoAgenda = value
        End Set
    End Property

    Public Property Lembrete As String
        Get
            Return _lembrete
        End Get
        Set(value As String)
            _lembrete = value
        End Set
    End Property

    ''' <summary>
    ''' Reason text used both when soft-deleting an OS and when removing an OS from the feedback
    ''' list.
    ''' </summary>
    Public Property MotivoExclusao As String
        Get
            Return _motivoExclusao
        End Get
        Set(value As String)
            _motivoExclusao = value
        End Set
    End Property


    ''' <summary>
    ''' Set by VerificaProximoTecnico to the status text stored for the logged-in operator. It is
    ''' left unchanged when that operator has no active row.
    ''' </summary>
    Public Property SeuStatus As String
        Get
            Return _seuStatus
        End Get
        Set(value As String)
            _seuStatus = value
        End Set
    End Property


    ''' <summary>
    ''' Filled with nome_tecnico of the OS loaded by the methods that also fill
    ''' UltimoAtendimentoData.
    ''' </summary>
    Public Property UltimoTecnicoAtendimento As String
        Get
            Return _ultimoTecnicoAtendimento
        End Get
        Set(value As String)
            _ultimoTecnicoAtendimento = value
        End Set
    End Property

    ''' <summary>
    ''' Text in the form "datahora_iniciado (weekday)". The weekday comes from utilitarios after
    ''' DataFeriado is set to that date.
    ''' </summary>
    Public Property UltimoAtendimentoData As String
        Get
            Return _ultimoAtendimentoData
        End Get
        Set(value As String)
            _ultimoAtendimentoData = value
        End Set
    End Property


    ''' <summary>
    ''' Readable elapsed time computed by FinalizaAtendimento from DataHoraInicioAtendimento up to
    ''' the finish.
    ''' </summary>
    Public Property TempoAtendimento As String
        Get
            Return _tempoAtendimento
        End Get
        Set(value As String)
            _tempoAtendimento = value
        End Set
    End Property

    Public Property NomeTecnico As String
        Get
            Return _nomeTecnico
        End Get
        Set(value As String)
            _nomeTecnico = value
        End Set
    End Property

    ''' <summary>
    ''' Technician code used by scheduling, by AtivaDesativaTecnico and by
    ''' CarregaVariaveisAtendimento. The last one overwrites it with the value stored on the OS.
    ''' </summary>
    Public Property CodigoTecnico As Double
        Get
            Return _codigoTecnico
        End Get
        Set(value As Double)
            _codigoTecnico = value
        End Set
    End Property


    ''' <summary>
    ''' Full start timestamp. It is set to now when a new OS is created and otherwise reloaded from
    ''' datahora_iniciado.
    ''' </summary>
    Public Property DataHoraInicioAtendimento As Date
        Get
            Return _dataHoraInicioAtendimento
        End Get
        Set(value As Date)
            _dataHoraInicioAtendimento = value
        End Set
    End Property

    Public Property HoraInicioAtendimento As TimeSpan
        Get
            Return _horaInicioAtendimento
        End Get
        Set(value As TimeSpan)
            _horaInicioAtendimento = value
        End Set
    End Property

    Public Property DataInicioAtendimento As Date
        Get
            Return _dataInicioAtendimento
        End Get
        Set(value As Date)
            _dataInicioAtendimento = value
        End Set
    End Property


    ''' <summary>
    ''' Uppercased and stripped of single quotes by GravaAtendimentoSuporte before saving.
    ''' GravaCelulaEditadaFeed trims and uppercases it.
    ''' </summary>
    Public Property Solucao As String
        Get
            Return _solucao
        End Get
        Set(value As String)
            _solucao = value
        End Set
    End Property

    ''' <summary>
    ''' Same treatment as Solucao. CarregaVariaveisAtendimento overwrites it unless told not to load
    ''' ocorrencia and solucao.
    ''' </summary>
    Public Property Ocorrencia As String
        Get
            Return _ocorrencia
        End Get
        Set(value As String)
            _ocorrencia = value
        End Set
    End Property

    Public Property NumeroAtendimento As Double
        Get
            Return _numeroAtendimento
        End Get
        Set(value As Double)
            _numeroAtendimento = value
        End Set
    End Property

    Public Property Solicitante As String
        Get
            Return _solicitante
        End Get
        Set(value As String)
            _solicitante = value
        End Set
    End Property

    ''' <summary>
    ''' FinalizaAtendimento does not use this. ConsultaCliente appends one line per open account
    ''' found, keeping any text already present.
    ''' </summary>
    Public Property DescricaoPendenciaFinanceira As String
        Get
            Return _descricaoPendenciaFinanceira
        End Get
        Set(value As String)
            _descricaoPendenciaFinanceira = value
        End Set
    End Property

    ''' <summary>
    ''' Saved in the sistema column. ConsultaCliente sets a fixed system name when the customer has
    ''' maintenance on record.
    ''' </summary>
    Public Property SistemaEmpresa As String
        Get
            Return _sistemaEmpresa
        End Get
        Set(value As String)
            _sistemaEmpresa = value
        End Set
    End Property

    ''' <summary>
    ''' Operator code for GravaOperadorSuporte and ExcluiOperadorSuporte. EnviaFeedBack also sends
    ''' it as the technician code in the feedback request.
    ''' </summary>
    Public Property CodigoOperadorSuporte As Double
        Get
            Return _codigoOperadorSuporte
        End Get
        Set(value As Double)
            _codigoOperadorSuporte = value
        End Set
    End Property

    ''' <summary>
    ''' Row id of gw_sistema_sugestao_novo that AlteraStatusSugestao updates.
    ''' </summary>
    Public Property NumeroSugestao As Double
        Get
            Return _numeroSugestao
        End Get
        Set(value As Double)
            _numeroSugestao = value
        End Set
    End Property

    ''' <summary>
    ''' Este é o nome do arquivo a ser carregado e enviado para o banco tanto atendimento e sugestão
    ''' </summary>
    Public Property NomeArquivoCarregamento As String
        Get
            Return _nomeArquivoCarregamento
        End Get
        Set(value As String)
            _nomeArquivoCarregamento = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as is in the prioridade column of the suggestion.
    ''' </summary>
    Public Property Prioridade As String
        Get
            Return _prioridade
        End Get
        Set(value As String)
            _prioridade = value
        End Set
    End Property

    ''' <summary>
    ''' Stored as is in the versao column of the suggestion.
    ''' </summary>
    Public Property Versao As String
        Get
            Return _versao
        End Get
        Set(value As String)
            _versao = value
        End Set
    End Property

    Public Property Texto As DevExpress.XtraRichEdit.RichEditControl
        Get
            Return _texto
        End Get
        Set(value As DevExpress.XtraRichEdit.RichEditControl)
            _texto = value
        End Set
    End Property

    Public Property Titulo As String
        Get
            Return _titulo
        End Get
        Set(value As String)
            _titulo = value
        End Set
    End Property

    ''' <summary>
    ''' Saved as fantasia_cliente on suggestions. GravaOperadorSuporte also writes it as
    ''' fantasia_empresa, and CarregaInformacoesOs overwrites it from the OS.
    ''' </summary>
    Public Property FantasiaCliente As String
        Get
            Return _fantasiaCliente
        End Get
        Set(value As String)
            _fantasiaCliente = value
        End Set
    End Property

    Public Property CodigoCliente As Double
        Get
            Return _codigoCliente
        End Get
        Set(value As Double)
            _codigoCliente = value
        End Set
    End Property


    ''' <summary>
    ''' Written to the tipo column of the suggestion record.
    ''' </summary>
    Public Property StatusInsercao As String
        Get
            Return _statusInsercao
        End Get
        Set(value As String)
            _statusInsercao = value
        End Set
    End Property

    Public Property IdLojaCadastro As Double
        Get
            Return _idLojaCadastro
        End Get
        Set(value As Double)
            _idLojaCadastro = value
        End Set
    End Property

    ''' <summary>
    ''' GravaModulo uppercases it and strips single quotes. It then keys the module, training group
    ''' and OS records.
    ''' </summary>
    Public Property SubModulo As String
        Get
            Return _subModulo
        End Get
        Set(value As String)
            _subModulo = value
        End Set
    End Property

    ''' <summary>
    ''' Same normalization in GravaModulo. Without SubModulo, it identifies every submodule row of
    ''' the module for ExcluiModulo and CarregaSubModuloCadastrados.
    ''' </summary>
    Public Property Modulo As String
        Get
            Return _modulo
        End Get
        Set(value As String)
            _modulo = value
        End Set
    End Property

    Public Property CodigoProximoTecnico As Double
        Get
            Return _codigoProximoTecnico
        End Get
        Set(value As Double)
            _codigoProximoTecnico = value
        End Set
    End Property

    Public Property FeedTexto As String
        Get
            Return _feedTexto
        End Get
        Set(value As String)
            _feedTexto = value
        End Set
    End Property

    ''' <summary>
    ''' Filled from fantasia_empresa of the OS by CarregaInformacoesOs and sent in the feedback
    ''' request.
    ''' </summary>
    Public Property FantasiaEmpresa As String
        Get
            Return _fantasiaEmpresa
        End Get
        Set(value As String)
            _fantasiaEmpresa = value
        End Set
    End Property

    Public Property RazaoEmpresa As String
        Get
            Return _razaoEmpresa
        End Get
        Set(value As String)
            _razaoEmpresa = value
        End Set
    End Property

    ''' <summary>
    ''' Copied from the loaded customer by CarregaInformacoesOs only after ValidaEmail accepts it.
    ''' </summary>
    Public Property EmailCliente As String
        Get
            Return _emailCliente
        End Get
        Set(value As String)
            _emailCliente = value
        End Set
    End Property

    Public Property RazaoCliente As String
        Get
            Return _razaoCliente
        End Get
        Set(value As String)
            _razaoCliente = value
        End Set
    End Property

    Public Property Feed As Double
        Get
            Return _feed
        End Get
        Set(value As Double)
            _feed = value
        End Set
    End Property

    Public Property NivelAtendimento As Double
        Get
            Return _nivelAtendimento
        End Get
        Set(value As Double)
            _nivelAtendimento = value
        End Set
    End Property

    ''' <summary>
    ''' Set by VerificaFeedBack from the total reported by the remote feedback call.
    ''' </summary>
    Public Property TotalFeedBacks As String
        Get
            Return _totalFeedBacks
        End Get
        Set(value As String)
            _totalFeedBacks = value
        End Set
    End Property

    ''' <summary>
    ''' For each pipe-separated title in Titulo, loads the training group rows with that title and
    ''' copies each one into gw_assistencia_os_treinamento under the current OS number. For example,
    ''' "A|B", with group A holding three rows and B two, produces five inserts. NumeroAtendimento
    ''' must already identify the OS.
    ''' </summary>
    Public Sub GravaModuloTreinamentoOs()
        Try
            ' An empty title list means no training rows for this OS.
            If _titulo = "" Then Return
            Dim titulos As String() = Split(_titulo, "|")
            If titulos.Length <= 0 Then Return
            Dim emo_grupoTreinamento As New DataTable
            For i As Integer = 0 To titulos.Length - 1
                ' The field is reassigned because CarregaListagemGrupoTreinamento reads the title
                ' from _titulo and not from a parameter.
                _titulo = titulos(i)
                emo_grupoTreinamento = CarregaListagemGrupoTreinamento(TipoAgrupamentoGrupoTreinamento.GRUPO_TREINAMENTO_SELECIONADO_PELO_TITULO)
                For g = 0 To emo_grupoTreinamento.Rows.Count - 1
                    ' Description, module, submodule and order are copied from the group row, so
                    ' later edits to the group do not change OS already generated.
                    RealizaConecaoMysqlDataTable("insert into gw_assistencia_os_treinamento (idloja,fantasia_empresa,razao_empresa,datahora,codigo_operador,nome_operador,titulo,descricao,modulo,sub_modulo,ordem,numero_os) values ('" & _idLojaCadastro & "','" & mdllicenca.NomeFantasia & "','" & mdllicenca.RazaoSocial & "','" & ObterDataHoraPadraoMysql() & "','" & CodigoUsuarioAbertura & "','" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(NomeUsuarioAbertura) & "','" & titulos(i) & "','" & emo_grupoTreinamento.Rows(g).Item("descricao") & "','" & emo_grupoTreinamento.Rows(g).Item("modulo") & "','" & emo_grupoTreinamento.Rows(g).Item("sub_modulo") & "','" & emo_grupoTreinamento.Rows(g).Item("ordem") & "','" & _numeroAtendimento & "')")
                Next
            Next
        Catch ex As Exception
            ' Rewraps the error with the message only. Callers see the text but not the original
            ' exception type. The same pattern repeats in every method below.
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the OS report and opens it as a PDF. In blank mode it prints one empty form carrying
    ''' only the issuing company data. Otherwise it exports one PDF per number in
    ''' NumerosOsGeradosImpressao, with the training modules as a subreport, and merges them into a
    ''' single file named after the logged-in user, which is then opened.
    ''' </summary>
    Public Sub ImprimeOrdemServido(ByVal osEmBranco As Boolean)
        Try
            ' An empty list splits into one empty element. Its query finds no OS, so no page is
            ' exported for it.
            Dim numerosOs As String() = Split(_numerosOsGeradosImpressao, "|")
            Dim dataSource As New DataTable
            Dim dataSourceModulos As New DataTable
            Dim relatorio As rpt_suporte_os = Nothing
            Dim subRelatorio As rpt_suporte_os_modulos
            Dim sql As String = "select * from gw_assistencia_os where "
            Dim where As String = ""
            Dim order As String = ""
            Dim psi As New ProcessStartInfo
            If osEmBranco Then
                dataSource = New DataTable
                relatorio = New rpt_suporte_os
                dataSource.TableName = "gw_assistencia_os"
                dataSource.Columns.Add("fantasia")
                dataSource.Columns.Add("razao")
                dataSource.Columns.Add("cliente_endereco")
                dataSource.Columns.Add("cliente_endereco_numero")
                dataSource.Columns.Add("cliente_cidade")
                dataSource.Columns.Add("cliente_bairro")
                dataSource.Columns.Add("cliente_endereco_complemento")
                dataSource.Columns.Add("cliente_ddd")
                dataSource.Columns.Add("cliente_telefone")
                dataSource.Columns.Add("solicitante")
                dataSource.Columns.Add("ocorrencia")
                dataSource.Columns.Add("numero_os")
                dataSource.Columns.Add("datahora_previsao")
                dataSource.Columns.Add("razao_empresa")
                dataSource.Columns.Add("fantasia_empresa")
                dataSource.Columns.Add("empresa_endereco")
                dataSource.Columns.Add("empresa_numero")
                dataSource.Columns.Add("empresa_bairro")
                dataSource.Columns.Add("empresa_cidade")
                ' Thirteen empty client and OS fields, then the six issuing-company values, in the
                ' same order as the columns added above.
                dataSource.Rows.Add("", "", "", "", "", "", "", "", "", "", "", "", "", licencaDll.Cliente(0).DadosFiscais.RazaoSocial, licencaDll.Cliente(0).DadosFiscais.Fantasia, licencaDll.Cliente(0).Endereco.Endereco, licencaDll.Cliente(0).Endereco.Numero, licencaDll.Cliente(0).Endereco.Bairro, licencaDll.Cliente(0).Endereco.Cidade)
                ' The logo loader writes into this picture box, so it must exist before
                ' CarregarLogoEmpresaNaOS runs.
                If IsNothing(relatorio.pctLogo) Then
                    relatorio.pctLogo = New DevExpress.XtraReports.UI.XRPictureBox
                End If
                CarregarLogoEmpresaNaOS(relatorio.pctLogo)
                relatorio.DataSource = dataSource
                relatorio.DataMember = "gw_assistencia_os"
                If IO.File.Exists(Application.StartupPath & "\TempImg\" & "Os.pdf") Then
                    IO.File.Delete(Application.StartupPath & "\TempImg\" & "Os.pdf")
                End If
                ' The blank form is written straight to the per-user file that the final step
                ' opens.
                relatorio.ExportToPdf(Application.StartupPath & "\TempImg\" & "Os" & CodigoUsuarioAbertura & ".pdf")
            Else
                Dim subSql As String = "select * from gw_assistencia_os_treinamento where "
                Dim subWhere As String = ""
                Dim subOrder As String = ""
                Dim listaPdfs As String = ""
                For i As Integer = 0 To numerosOs.Length - 1
                    relatorio = New rpt_suporte_os
                    subRelatorio = New rpt_suporte_os_modulos

                    ' The OS must not be soft-deleted. The training rows in subWhere are matched
                    ' only by store and number.
                    where = "excluido=0 and idloja='" & _idLojaCadastro & "' and numero_os='" & numerosOs(i) & "'"
                    subWhere = "idloja='" & _idLojaCadastro & "' and numero_os='" & numerosOs(i) & "'"
                    dataSourceModulos = RealizaConecaoMysqlDataTable(subSql & subWhere & subOrder)
                    dataSource = RealizaConecaoMysqlDataTable(sql & where & order)
                    ' Numbers with no matching OS are skipped and contribute no PDF to the merge
                    ' list.
                    If dataSource.Rows.Count > 0 Then
                        relatorio.DataSource = dataSource
                        relatorio.DataMember = "gw_assistencia_os"
                        If dataSourceModulos.Rows.Count > 0 Then
                            subRelatorio.DataSource = dataSourceModulos
                            subRelatorio.DataMember = "gw_assistencia_os_treinamento"
                            ' Attaches the training module list. The else branch clears any
                            ' subreport so an OS without modules prints without that section.
                            relatorio.subRelatorioModulos.ReportSource = subRelatorio
                        Else
                            relatorio.subRelatorioModulos.ReportSource = Nothing
                        End If

                        If IsNothing(relatorio.pctLogo) Then
                            relatorio.pctLogo = New DevExpress.XtraReports.UI.XRPictureBox
                        End If
                        CarregarLogoEmpresaNaOS(relatorio.pctLogo)
                        ' The merge list is pipe-separated, and the separator is decided by the
                        ' loop index.
                        If i <> 0 Then listaPdfs &= "|"
                        listaPdfs &= Application.StartupPath & "\TempImg\" & "Os" & numerosOs(i) & ".pdf"
                        If IO.File.Exists(Application.StartupPath & "\TempImg\" & "Os" & numerosOs(i) & ".pdf") Then
                            IO.File.Delete(Application.StartupPath & "\TempImg\" & "Os.pdf")
                        End If
                        relatorio.ExportToPdf(Application.StartupPath & "\TempImg\" & "Os" & numerosOs(i) & ".pdf")
                    End If
                Next
                ' Merges the per-OS files, in list order, into the same per-user file path used by
                ' the blank branch.
                utilDllGlobal.GeraVariosPdfsEmUm(listaPdfs, Application.StartupPath & "\TempImg\" & "Os" & CodigoUsuarioAbertura & ".pdf")
            End If
            psi.FileName = Application.StartupPath & "\TempImg\" & "Os" & CodigoUsuarioAbertura & ".pdf"
            ' Hands the merged or blank PDF to the shell, which opens it with the program
            ' associated with PDF files.
            Process.Start(psi)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the store logo, named after Idloja, from TempImg. When it is not there, downloads it
    ''' from the server's logo folder into TempImg first. Any failure leaves the picture box without
    ''' an image, and the outer catch lets the report print without a logo.
    ''' </summary>
    Public Sub CarregarLogoEmpresaNaOS(ByVal pctLogo As DevExpress.XtraReports.UI.XRPictureBox)
        Try
            If IO.File.Exists(Application.StartupPath & "\TempImg\" & mdllicenca.Idloja & ".jpg") Then
                Try
                    Using imgLogo As Image = Image.FromFile(Application.StartupPath & "\TempImg\" & mdllicenca.Idloja & ".jpg")
                        ' Copies into a new Bitmap so the file lock taken by Image.FromFile is
                        ' released when the Using block disposes the original.
                        pctLogo.Image = New Bitmap(imgLogo)
                    End Using
                Catch ex As Exception
                    pctLogo.Image = Nothing
                End Try
            ElseIf BaixaArquivoWeb("http://" & ServidorBancoGw & ":" & PortaWamp & "/gwfuncoes/imagens/logo/" & mdllicenca.Idloja & ".jpg", "\" & mdllicenca.Idloja & ".jpg", Application.StartupPath & "\TempImg") Then
                ' The download reported success, but the file is checked again before reading it.
                If IO.File.Exists(Application.StartupPath & "\TempImg\" & mdllicenca.Idloja & ".jpg") Then
                    Try
                        Using imgLogo As Image = Image.FromFile(Application.StartupPath & "\TempImg\" & mdllicenca.Idloja & ".jpg")
                            pctLogo.Image = New Bitmap(imgLogo)
                        End Using
                    Catch ex As Exception
                        pctLogo.Image = Nothing
                    End Try
                Else
                    pctLogo.Image = Nothing
                End If
            Else
                pctLogo.Image = Nothing
            End If
        Catch ex As Exception
            'deixa programa funcionando mesmo com o logo 
        End Try
    End Sub

    ''' <summary>
    ''' Creates QtdOsAvulsa service orders, one per loop. Each one is created, scheduled for the
    ''' saved technician and date, and given the training modules of every saved title. Its number
    ''' is then appended to NumerosOsGeradosImpressao. For example, three requested OS numbered 101
    ''' to 103, with an empty list, give "101|102|103".
    ''' </summary>
    Public Sub GeraOrdemServico()
        Try
            ' Snapshots are taken first because GravaAtendimentoSuporte sets the technician to the
            ' current user, and GravaModuloTreinamentoOs leaves only the last title in _titulo.
            Dim tituloSalvo As String = _titulo
            Dim codigoTecnicoSalvo As Double = _codigoTecnico
            Dim nomeTecnicoSalvo As String = _nomeTecnico
            Dim dataPrevisao As Date = _dataPrevisaoAgenda
            Dim horaPrevisao As TimeSpan = _horaPrevisaoAgenda
            ' The adjusted value stays in the property after this call.
            If _qtdOsAvulsa <= 0 Then _qtdOsAvulsa = 1
            ' The Double bound is converted to Integer for the loop. For example, 2.5 gives a
            ' bound of 1.5, which rounds to 2, so three OS are created.
            For i As Integer = 0 To _qtdOsAvulsa - 1
                ' True skips reusing an open OS of the customer. If the caller preset
                ' NumeroAtendimento above zero, the first pass updates that OS instead of creating
                ' one.
                GravaAtendimentoSuporte(True)
                _codigoTecnico = codigoTecnicoSalvo
                _nomeTecnico = nomeTecnicoSalvo
                _dataPrevisaoAgenda = dataPrevisao
                _horaPrevisaoAgenda = horaPrevisao
                ' Must follow GravaAtendimentoSuporte because it needs the number just created. It
                ' also sets encaminhado=1, moving the OS into the scheduled lists.
                GravaAgendamentoAtendimento()
                _titulo = tituloSalvo
                ' The title is restored before each call because the previous pass left only its
                ' last title in _titulo.
                GravaModuloTreinamentoOs()
                If _numerosOsGeradosImpressao = "" Then
                    _numerosOsGeradosImpressao = _numeroAtendimento
                Else
                    _numerosOsGeradosImpressao &= "|" & _numeroAtendimento
                End If
                ' Nothing assigned to a Double is zero, which forces the next pass to generate a
                ' new number.
                _numeroAtendimento = Nothing
            Next
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Soft delete: the training group row identified by IdRegistro is marked excluido=1 and stays
    ''' in the table.
    ''' </summary>
    Public Sub ExcluirRegistroGrupoTreinamento()
        Try
            RealizaConecaoMysqlDataTable("update gw_sistema_grupo_treinamento set excluido=1 where id='" & _idRegistro & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Insert-or-update for a training group keyed by store, uppercased title, module and
    ''' submodule. It reuses the active row with that key or inserts one and reads its id back. It
    ''' then writes the description, order and the operator and company who saved it. The uppercase
    ''' title lets the title-based listing match by UCase.
    ''' </summary>
    Public Sub GravaGrupoTreinamento()
        Try
            Dim emo_operador As New DataTable
            Dim idRegistroSelecione As Double = 0
            emo_operador = RealizaConecaoMysqlDataTable("select id from gw_sistema_grupo_treinamento where excluido=0 and idloja='" & _idLojaCadastro & "' and titulo='" & UCase(_titulo) & "' and modulo='" & _modulo & "' and sub_modulo='" & _subModulo & "'")
            If emo_operador.Rows.Count > 0 Then
                idRegistroSelecione = emo_operador.Rows(0).Item("id")
            Else
                RealizaConecaoMysqlDataTable("insert into gw_sistema_grupo_treinamento (idloja,titulo,modulo,sub_modulo) values ('" & _idLojaCadastro & "','" & UCase(_titulo) & "','" & _modulo & "','" & _subModulo & "')")
                emo_operador = RealizaConecaoMysqlDataTable("select id from gw_sistema_grupo_treinamento where excluido=0 and idloja='" & _idLojaCadastro & "' and titulo='" & _titulo & "' and modulo='" & _modulo & "' and sub_modulo='" & _subModulo & "'")
                If emo_operador.Rows.Count > 0 Then
                    idRegistroSelecione = emo_operador.Rows(0).Item("id")
                Else
                    ' Reached only when the row just inserted cannot be read back with the same
                    ' key.
                    Throw New Exception("Não foi possível selecionar oo registro!")
                End If
            End If
            RealizaConecaoMysqlDataTable("update gw_sistema_grupo_treinamento set fantasia_empresa='" & mdllicenca.NomeFantasia & "',razao_empresa='" & mdllicenca.RazaoSocial & "',datahora='" & ObterDataHoraPadraoMysql() & "',codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(NomeUsuarioAbertura) & "',descricao='" & _descricaoGrupoTreinamento & "',ordem='" & _ordemSubModulo & "' where id='" & idRegistroSelecione & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Schedules the OS in NumeroAtendimento for the technician in CodigoTecnico and NomeTecnico at
    ''' the forecast date and time, and marks it forwarded. It throws when no active OS has that
    ''' number.
    ''' </summary>
    Public Sub GravaAgendamentoAtendimento()
        Try
            Dim emo_dados As New DataTable
            Dim idRegistroOs As Double = 0
            emo_dados = RealizaConecaoMysqlDataTable("select id from gw_assistencia_os where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_os='" & _numeroAtendimento & "'")
            If emo_dados.Rows.Count > 0 Then
                idRegistroOs = emo_dados.Rows(0).Item("id")
            Else
                Throw New Exception("Não foi possível selecionar o atendimento informado!")
            End If
            ' The date and time are joined as text and formatted. For example, a forecast time of
            ' 14:30 is written as "14:30:00" in hora_previsao and combined with the date in
            ' datahora_previsao.
            RealizaConecaoMysqlDataTable("update gw_assistencia_os set codigo_tecnico='" & _codigoTecnico & "',nome_tecnico='" & _nomeTecnico & "',data_previsao='" & FormataDataMysql(_dataPrevisaoAgenda) & "',hora_previsao='" & _horaPrevisaoAgenda.ToString & "',datahora_previsao='" & FormataDataHoraMysql(_dataPrevisaoAgenda & " " & _horaPrevisaoAgenda.ToString) & "',encaminhado=1 where id='" & idRegistroOs & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Saves a reminder. When CodigoCliente is above zero, the customer must load successfully and
    ''' is attached to the reminder; code zero records a reminder without loading any customer. The
    ''' sector comes from the system configuration.
    ''' </summary>
    Public Sub GravaLembrete()
        Try
            Clientes.idLojaCadastro = _idLojaCadastro
            Clientes.Codigo = _codigoCliente
            If _codigoCliente > 0 Then
                If Not Clientes.CarregaInformacoesClientes(False) Then
                    Throw New Exception("Não foi possível selecionar o cliente!")
                End If
            End If
            ' Single quotes are removed because the text is placed inside a quoted SQL literal.
            _lembrete = Replace(_lembrete, "'", "")
            RealizaConecaoMysqlDataTable("insert into gw_lembrete (idloja,fantasia_empresa,razao_empresa,datahora,codigo_operador,nome_operador,codigo_cliente,fantasia_cliente,razao_cliente,setor,lembrete) values ('" & _idLojaCadastro & "','" & mdllicenca.NomeFantasia & "','" & mdllicenca.RazaoSocial & "','" & ObterDataHoraPadraoMysql() & "','" & CodigoUsuarioAbertura & "','" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(NomeUsuarioAbertura) & "','" & Clientes.Codigo & "','" & Clientes.NomeFantasia & "','" & Clientes.RazaoEmpresa & "','" & ObterNomeSetorLembrete(ConfiguracaoSistema.Lembrete.SetorLembrete) & "','" & _lembrete & "')")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Soft-deletes the OS with the given reason, but only if it is not finished. No error is
    ''' raised when nothing matches.
    ''' </summary>
    Public Sub ExcluirAtendimento()
        Try
            ConsultaMysqlParametros("update gw_assistencia_os set excluido=1,motivo_exclusao=@p0 where excluido=0 and idloja=@p1 and numero_os=@p2 and finalizado=0", _motivoExclusao, _idLojaCadastro, _numeroAtendimento)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Closes an open attendance. It loads the customer and the OS, computes the elapsed time as
    ''' text and as a TimeSpan from the start, and writes the finish date and time. The current user
    ''' is recorded as both operator and technician. Only OS that are neither forwarded nor finished
    ''' can be loaded, so a scheduled OS makes this method throw.
    ''' </summary>
    Public Sub FinalizaAtendimento()
        Try
            Clientes.idLojaCadastro = _idLojaCadastro
            Clientes.Codigo = _codigoCliente
            If Not Clientes.CarregaInformacoesClientes(False) Then
                Throw New Exception("Não foi possível selecionar os dados do cliente!")
            End If
            ' False keeps the ocorrencia and solucao typed by the caller instead of replacing them
            ' with the stored values.
            If Not CarregaVariaveisAtendimento(False) Then
                Throw New Exception("Não foi possível carregar os dados do atendimento!")
            End If
            _tempoAtendimento = utilitarios.Calculo.CalculoDiferencaDataHoraTexto(_dataHoraInicioAtendimento)
            Dim tempo As TimeSpan
            tempo = utilitarios.Calculo.CalculoDiferencaDataHoraHMS(_dataHoraInicioAtendimento)
            ' @p8 and @p9 are each used twice, so the operator and the technician columns both
            ' receive the logged-in user.
            ConsultaMysqlParametros("update gw_assistencia_os set finalizado=1,data_finalizado=@p0,hora_finalizado=@p1,datahora_finalizado=@p2,tempo_atendimento=@p3,fantasia=@p4,razao=@p5,ocorrencia=@p6,solucao=@p7,codigo_operador=@p8,nome_operador=@p9,codigo_tecnico=@p8,nome_tecnico=@p9,sistema=@p10,solicitante=@p11,modulo=@p12,sub_modulo=@p13,tempo_atendimento_hora=@p14 where excluido=0 and idloja=@p15 and numero_os=@p16", ObterDataAtualPadraoMysql(), TimeOfDay.ToString("HH:mm:ss"), ObterDataHoraPadraoMysql(), _tempoAtendimento, Clientes.NomeFantasia, Clientes.RazaoEmpresa, _ocorrencia, _solucao, CodigoUsuarioAbertura, NomeUsuarioAbertura, _sistemaEmpresa, _solicitante, _modulo, _subModulo, tempo.ToString, _idLojaCadastro, _numeroAtendimento)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes the support operator row of CodigoOperadorSuporte in this store and stamps the
    ''' change time.
    ''' </summary>
    Public Sub ExcluiOperadorSuporte()
        Try
            RealizaConecaoMysqlDataTable("update gw_suporte_operadores set excluido=1,datahora='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo_operador='" & _codigoOperadorSuporte & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Registers an existing system operator as a support technician. The operator is first
    ''' validated through the operator registry. An active row is then found or inserted by store
    ''' and code. Its name, surname and full name ("name surname") are refreshed from the registry.
    ''' </summary>
    Public Sub GravaOperadorSuporte()
        Try
            Dim emo_operador As New DataTable
            Dim idRegistroOperador As Double = 0
            operadores.IdLojaCadastro = _idLojaCadastro
            operadores.CodigoOperador = _codigoOperadorSuporte
            If Not operadores.CarregaInformacoesVeriavel() Then
                Throw New Exception("Não foi possível selecionar o operador!")
            End If
            emo_operador = RealizaConecaoMysqlDataTable("select id from gw_suporte_operadores where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo_operador='" & _codigoOperadorSuporte & "'")
            If emo_operador.Rows.Count > 0 Then
                idRegistroOperador = emo_operador.Rows(0).Item("id")
            Else
                RealizaConecaoMysqlDataTable("insert into gw_suporte_operadores (idloja,codigo_operador) values ('" & _idLojaCadastro & "','" & _codigoOperadorSuporte & "')")
                emo_operador = RealizaConecaoMysqlDataTable("select id from gw_suporte_operadores where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo_operador='" & _codigoOperadorSuporte & "'")
                If emo_operador.Rows.Count > 0 Then
                    idRegistroOperador = emo_operador.Rows(0).Item("id")
                Else
                    Throw New Exception("Não foi possível selecionar o registro!")
                End If
            End If
            RealizaConecaoMysqlDataTable("update gw_suporte_operadores set fantasia_empresa='" & FantasiaCliente & "',razao_empresa='" & mdllicenca.RazaoSocial & "',datahora='" & ObterDataHoraPadraoMysql() & "',nome_operador='" & operadores.NomeOperador & "',sobrenome_operador='" & operadores.Sobrenome & "',nome_completo='" & operadores.NomeOperador & " " & operadores.Sobrenome & "' where id='" & idRegistroOperador & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Insert-or-update for a module and submodule pair of the suggestion catalogue. The names are
    ''' normalized first, and the normalized values stay in Modulo and SubModulo. The matching
    ''' active row, found or newly inserted, then gets the operator, company, date and order.
    ''' </summary>
    Public Sub GravaModulo()
        Try
            Dim idRegistroModulo As Double = 0
            Dim emo_modulos As New DataTable
            _modulo = UCase(Replace(_modulo, "'", ""))
            _subModulo = UCase(Replace(_subModulo, "'", ""))
            emo_modulos = RealizaConecaoMysqlDataTable("select id from gw_sistema_sugestao_modulos where excluido=0 and idloja='" & _idLojaCadastro & "' and modulo='" & _modulo & "' and sub_modulo='" & _subModulo & "'")
            If emo_modulos.Rows.Count > 0 Then
                idRegistroModulo = emo_modulos.Rows(0).Item("id")
            Else
                RealizaConecaoMysqlDataTable("insert into gw_sistema_sugestao_modulos (idloja,modulo,sub_modulo) values ('" & _idLojaCadastro & "','" & _modulo & "','" & _subModulo & "')")
                emo_modulos = RealizaConecaoMysqlDataTable("select id from gw_sistema_sugestao_modulos where excluido=0 and idloja='" & _idLojaCadastro & "' and modulo='" & _modulo & "' and sub_modulo='" & _subModulo & "'")
                If emo_modulos.Rows.Count > 0 Then
                    idRegistroModulo = emo_modulos.Rows(0).Item("id")
                Else
                    Throw New Exception("Não foi possível selecionar o registro!")
                End If
            End If
            RealizaConecaoMysqlDataTable("update gw_sistema_sugestao_modulos set fantasia='" & mdllicenca.NomeFantasia & "',razao='" & mdllicenca.RazaoSocial & "',datahora='" & ObterDataHoraPadraoMysql() & "',codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(NomeUsuarioAbertura) & "',data_base='" & ObterDataAtualPadraoMysql() & "',ordem='" & _ordemSubModulo & "' where id='" & idRegistroModulo & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Marks every active row of the module as deleted, which removes all of its submodules at
    ''' once.
    ''' </summary>
    Public Sub ExcluiModulo()
        Try
            RealizaConecaoMysqlDataTable("update gw_sistema_sugestao_modulos set excluido=1,datahora='" & ObterDataHoraPadraoMysql() & "',codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(NomeUsuarioAbertura) & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and modulo='" & _modulo & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Marks only the single module and submodule pair as deleted.
    ''' </summary>
    Public Sub ExcluiSubModulo()
        Try
            RealizaConecaoMysqlDataTable("update gw_sistema_sugestao_modulos set excluido=1,datahora='" & ObterDataHoraPadraoMysql() & "',codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(NomeUsuarioAbertura) & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and modulo='" & _modulo & "' and sub_modulo='" & _subModulo & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the layout file name recorded on the customer. The customer must load first or the
    ''' method throws.
    ''' </summary>
    Public Sub ExcluirLayoutCliente()
        Try
            Clientes.idLojaCadastro = _idLojaCadastro
            Clientes.Codigo = _codigoCliente
            If Not Clientes.CarregaInformacoesClientes(False) Then
                Throw New Exception("Não foi possível selecionar os dados do cliente!")
            End If
            Clientes.NomeArquivoLayout = ""
            Clientes.GravaNomeArquivoLayout()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Saves the editor document as the customer's layout. The RTF is written into a new temporary
    ''' folder, that folder is zipped into itself, and the zip is uploaded to the LayoutSuporte
    ''' folder on the server. The zip name is then recorded on the customer, which
    ''' CarregaDocumentoSugestao can download from that folder.
    ''' </summary>
    Public Sub GravaLayoutCliente()
        Try
            Dim zip As New Ionic.Zip.ZipFile
            Dim tabelaDados As New DataTable
            Dim arquivoSalvar As String = ""
            ' The name joins the current day, month, year, hour, minute, second and millisecond,
            ' then the customer code, with no padding. The folder name below is the same text
            ' without ".rtf".
            Dim caminhoArquivoCarregamento As String = Date.Now.Date.Day & Date.Now.Date.Month & Date.Now.Date.Year & Date.Now.Hour & Date.Now.Minute & Date.Now.Second & Date.Now.Millisecond & _codigoCliente & ".rtf"
            Dim nomePastaZipDiretorio As String = Date.Now.Date.Day & Date.Now.Date.Month & Date.Now.Date.Year & Date.Now.Hour & Date.Now.Minute & Date.Now.Second & Date.Now.Millisecond & _codigoCliente
            Clientes.idLojaCadastro = _idLojaCadastro
            Clientes.Codigo = _codigoCliente

            If Not Clientes.CarregaInformacoesClientes(False) Then
                Throw New Exception("Não foi possível selecionar os dados do cliente!")
            End If

            ' The stored zip name therefore ends in ".rtf.zip". For a folder named X it is
            ' "X.rtf.zip", and CarregaDocumentoSugestao strips both suffixes to get back "X.rtf".
            arquivoSalvar = caminhoArquivoCarregamento & ".zip"

            If IO.Directory.Exists(Application.StartupPath & "\TempImg\" & nomePastaZipDiretorio) Then
                IO.Directory.Delete(Application.StartupPath & "\TempImg\" & nomePastaZipDiretorio)
            End If
            ' A fresh folder isolates this document. Only its contents are zipped.
            IO.Directory.CreateDirectory(Application.StartupPath & "\TempImg\" & nomePastaZipDiretorio)

            ' The RTF is named after the folder, which is the name CarregaDocumentoSugestao
            ' expects to find after extraction.
            _texto.SaveDocument(Application.StartupPath & "\TempImg\" & nomePastaZipDiretorio & "\" & nomePastaZipDiretorio & ".rtf", DevExpress.XtraRichEdit.DocumentFormat.Rtf)

            ' The folder is added before the zip exists, so the archive holds only the RTF even
            ' though it is saved inside that folder.
            zip.AddDirectory(Application.StartupPath & "\TempImg\" & nomePastaZipDiretorio)
            zip.Save(Application.StartupPath & "\TempImg\" & nomePastaZipDiretorio & "\" & arquivoSalvar)
            ' From here the variable holds the full local path of the zip to upload, not the name
            ' built above.
            caminhoArquivoCarregamento = (Application.StartupPath & "\TempImg\" & nomePastaZipDiretorio & "\" & arquivoSalvar)

            ' The remote folder is created before upload because the upload script writes into it.
            If Not utilitarios.Web.CriaPastaProvedorLocal("../LayoutSuporte", "") Then
                Throw New Exception(utilitarios.Web.Ocorrencia)
            End If


            If Not utilitarios.ProvedorWebGravaArquivo("http://" & ServidorBancoGw & ":" & PortaWamp & "/Gwfuncoes/Bilheteiro/salvararquivo.php?caminho=../LayoutSuporte/", caminhoArquivoCarregamento) Then
                Throw New Exception("Erro ao gravar o arquivo no provedor!" & vbNewLine & utilitarios.MensagemErroRetorno)
            End If

            ' The name is recorded only after the upload succeeds, so a failed upload leaves the
            ' previous layout reference unchanged.
            Clientes.NomeArquivoLayout = arquivoSalvar
            Clientes.GravaNomeArquivoLayout()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Publishes the editor document as a suggestion or occurrence. It uses the same zip-and-upload
    ''' steps as GravaLayoutCliente, with the user code in the name and the Sugestao folder as
    ''' target. It then creates a gw_sistema_sugestao_novo row and fills it with module, customer,
    ''' title, priority, version and type. The customer is optional.
    ''' </summary>
    Public Sub GravaSugestaoOcorrencia()

        Try
            Dim retorno As Integer = 0
            Dim zip As New Ionic.Zip.ZipFile
            Dim tabelaDados As New DataTable
            Dim arquivoSalvar As String = ""
            Dim nomePastaZip As String = Date.Now.Date.Day & Date.Now.Date.Month & Date.Now.Date.Year & Date.Now.Hour & Date.Now.Minute & Date.Now.Second & Date.Now.Millisecond & CodigoUsuarioAbertura & ".rtf"
            Dim nomePastaZipDiretorio As String = Date.Now.Date.Day & Date.Now.Date.Month & Date.Now.Date.Year & Date.Now.Hour & Date.Now.Minute & Date.Now.Second & Date.Now.Millisecond & CodigoUsuarioAbertura
            Dim caminhoArquivoCarregamento As String = ""
            arquivoSalvar = nomePastaZip & ".zip"
            caminhoArquivoCarregamento = Application.StartupPath & "\TempImg\" & nomePastaZipDiretorio & "\" & arquivoSalvar
            ' With no customer code, only the legal name is blanked, so the suggestion is stored
            ' without a customer legal name.
            If _codigoCliente > 0 Then
                Clientes.idLojaCadastro = _idLojaCadastro
                Clientes.Codigo = _codigoCliente
                If Not Clientes.CarregaInformacoesClientes(False) Then
                    Throw New Exception("Cliente não foi encontrado!")
                End If
            Else
                Clientes.RazaoEmpresa = ""
            End If

            If IO.Directory.Exists(Application.StartupPath & "\TempImg\" & nomePastaZipDiretorio) Then
                IO.Directory.Delete(Application.StartupPath & "\TempImg\" & nomePastaZipDiretorio)
            End If
            IO.Directory.CreateDirectory(Application.StartupPath & "\TempImg\" & nomePastaZipDiretorio)

            _texto.SaveDocument(Application.StartupPath & "\TempImg\" & nomePastaZipDiretorio & "\" & nomePastaZipDiretorio & ".rtf", DevExpress.XtraRichEdit.DocumentFormat.Rtf)

            zip.AddDirectory(Application.StartupPath & "\TempImg\" & nomePastaZipDiretorio)
            zip.Save(Application.StartupPath & "\TempImg\" & nomePastaZipDiretorio & "\" & arquivoSalvar)
            caminhoArquivoCarregamento = (Application.StartupPath & "\TempImg\" & nomePastaZipDiretorio & "\" & arquivoSalvar)

            ' Creates the remote Sugestao folder before the upload writes into it.
            If Not utilitarios.Web.CriaPastaProvedorLocal("../Sugestao", "") Then
                Throw New Exception(utilitarios.Web.Ocorrencia)
            End If
            If Not utilitarios.ProvedorWebGravaArquivo("http://" & ServidorBancoGw & ":" & PortaWamp & "/Gwfuncoes/Bilheteiro/salvararquivo.php?caminho=../Sugestao/", caminhoArquivoCarregamento) Then
                Throw New Exception("Erro ao gravar o arquivo no provedor!" & vbNewLine & utilitarios.MensagemErroRetorno)
            End If

            RealizaConecaoMysqlDataTable("insert into gw_sistema_sugestao_novo (idloja,codigo_operador,nome_arquivo) values ('" & _idLojaCadastro & "','" & CodigoUsuarioAbertura & "','" & arquivoSalvar & "')")
            ' Inserts with only the key columns, then reads back the newest id with the same
            ' store, operator and file name.
            tabelaDados = RealizaConecaoMysqlDataTable("select id from gw_sistema_sugestao_novo where idloja='" & _idLojaCadastro & "' and codigo_operador='" & CodigoUsuarioAbertura & "' and nome_arquivo='" & arquivoSalvar & "' order by id desc limit 0,1")
            If tabelaDados.Rows.Count > 0 Then
                retorno = tabelaDados.Rows(0).Item("id")
            Else
                Throw New Exception("Não foi possível selecionar o registro!")
            End If

            ' The remaining columns are written in a second step against the id just read.
            RealizaConecaoMysqlDataTable("update gw_sistema_sugestao_novo set fantasia_empresa='" & mdllicenca.NomeFantasia & "',razao_empresa='" & mdllicenca.RazaoSocial & "',datahora_insercao='" & ObterDataHoraPadraoMysql() & "',nome_operador='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(NomeUsuarioAbertura) & "',data_base_insercao='" & ObterDataAtualPadraoMysql() & "',tipo='" & _statusInsercao & "',modulo='" & _modulo & "',sub_modulo='" & _subModulo & "',codigo_cliente='" & _codigoCliente & "',fantasia_cliente='" & _fantasiaCliente & "',razao_cliente='" & Clientes.RazaoEmpresa & "',titulo='" & _titulo & "',prioridade='" & _prioridade & "',versao='" & _versao & "' where id='" & retorno & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Sets the logged-in operator's status and stamps datahora_atendimento. VerificaProximoTecnico
    ''' picks the free technician with the oldest stamp, so each change sends this operator to the
    ''' back of the queue.
    ''' </summary>
    Public Sub GravaSequenciaAtendimentoSuporte(ByVal statusTecnico As StatusTecnicoAtendimento)
        Try
            RealizaConecaoMysqlDataTable("update gw_suporte_operadores set status='" & ObterStatusTecnico(statusTecnico) & "',datahora_atendimento='" & ObterDataHoraPadraoMysql() & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo_operador='" & CodigoUsuarioAbertura & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Like GravaSequenciaAtendimentoSuporte, but targets CodigoTecnico instead of the logged-in
    ''' user and also sets the ativo flag, which defaults to 1.
    ''' </summary>
    Public Sub AtivaDesativaTecnico(ByVal statusTecnico As StatusTecnicoAtendimento, Optional ByVal ativo As Integer = 1)
        Try
            RealizaConecaoMysqlDataTable("update gw_suporte_operadores set status='" & ObterStatusTecnico(statusTecnico) & "',datahora_atendimento='" & ObterDataHoraPadraoMysql() & "',ativo='" & ativo & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo_operador='" & _codigoTecnico & "'")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Saves ocorrencia and solucao edited in the feedback grid. The active OS is located by
    ''' number, customer and store, and the text is trimmed and uppercased. It throws when no such
    ''' OS exists.
    ''' </summary>
    Public Sub GravaCelulaEditadaFeed()
        Try
            Dim dadosRegistro As DataTable = RealizaConecaoMysqlDataTable("select id from gw_assistencia_os where excluido=0 and numero_os='" & _numeroAtendimento & "' and codigo_cliente='" & _codigoCliente & "' and idloja='" & _idLojaCadastro & "'")
            If dadosRegistro.Rows.Count > 0 Then
                ConsultaMysqlParametros("update gw_assistencia_os set ocorrencia=@p0,solucao=@p1 where id=@p2", Trim(UCase(_ocorrencia)), Trim(UCase(_solucao)), dadosRegistro.Rows(0).Item("id"))
            Else
                Throw New Exception("Não foi possivel localizar Os!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Sends a finished OS to the remote feedback service. CarregaInformacoesOs loads the OS and
    ''' customer data, and the values are passed as query-string parameters. The customer is then
    ''' e-mailed a survey link, and finally the OS is flagged feed_enviado=1. If the e-mail fails,
    ''' the remote record already exists but the local flag is not set.
    ''' </summary>
    Public Sub EnviaFeedBack()
        Try
            Dim link As String = ""
            If CarregaInformacoesOs() Then
                link = "http://feedback.example/FeedBack/feedback.php?acao=GRAVA DADOS OS&idloja=" & _idLojaCadastro & "&fantasiaCliente=" & _fantasiaCliente & "&razaoCliente=" & _razaoCliente & "&solicitante=" & _solicitante & "&dataSolicitacao=" & FormataDataHoraMysql(_dataHoraInicioAtendimento) & "&ocorrencia=" & _ocorrencia & "&solucao=" & _solucao & "&numeroOs=" & _numeroAtendimento & "&codigoTecnico=" & _codigoOperadorSuporte & "&nomeTecnico=" & _nomeTecnico & "&fantasiaEmpresa=" & _fantasiaEmpresa & "&razaoEmpresa=" & _razaoEmpresa & "&codigoCliente=" & _codigoCliente & "&emailCliente=" & _emailCliente & "&dataHoraEnviado=" & ObterDataHoraPadraoMysql() & "&codigoSupervisorEnviado=" & CodigoUsuarioAbertura & "&nomeSupervisorEnviado=" & NomeUsuarioAbertura
                If Not utilitarios.Web.EnviaDadosFeedBack(link, True) Then
                    Throw New Exception("Erro ao gravar os dados no provedor!" & vbNewLine & utilitarios.Web.Ocorrencia)
                End If
                ' Relies on Clientes having been loaded, with a validated e-mail, by
                ' CarregaInformacoesOs above.
                EnviaEmailCliente()
                RealizaConecaoMysqlDataTable("update gw_assistencia_os set feed_enviado=1,feed_datahora_envio='" & ObterDataHoraPadraoMysql() & "',feed_database_envio='" & ObterDataAtualPadraoMysql() & "',feed_codigo_operador_envio='" & CodigoUsuarioAbertura & "',feed_nome_operador_envio='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(NomeUsuarioAbertura) & "' where excluido=0 and codigo_cliente='" & _codigoCliente & "' and numero_os='" & _numeroAtendimento & "'")
            Else
                Throw New Exception("Os não encontrada nº: " & _numeroAtendimento)
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Builds a survey link carrying the encrypted store id and OS number and wraps it in the HTML
    ''' produced by FormataHtmlOs. It sends the message to the customer e-mail held by Clientes,
    ''' with a copy to the support mailbox. The SMTP password is read from the EMAILSUPORTE section
    ''' of the INI file.
    ''' </summary>
    Public Sub EnviaEmailCliente()
        Try
            Dim link As String = ""
            Dim html As String = ""
            link = "http://feedback.example/FeedBack/cliente.php?id=" & utilitarios.XmlCriptografarDados(_idLojaCadastro, True) & "&na=" & utilitarios.XmlCriptografarDados(_numeroAtendimento, True)
            html = FormataHtmlOs(link)
            email.PortaSmtp = "587"
            email.EmailRemetente = "suporte@suporte.example"
            email.EmailDestinatario = Clientes.EmailCliente
            email.Smtp = "smtp.suporte.example"
            email.SenhaEmail = LeArquivoINI("", "EMAILSUPORTE", "SENHA", "")
            email.EmailCopia = "suporte@suporte.example"
            email.RequerAutenticacao = False
            email.CorpoEmailSimples = html
            email.Assunto = "Suporte Garçom Web Realizado"
            email.EnviaEmail()
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Only when this store has OS with feedback sent but not yet answered does it query the remote
    ''' service. The answer exposes one OS number with its text and star rating, and that OS is
    ''' marked feed=1. The total of finished feedbacks is stored in TotalFeedBacks.
    ''' </summary>
    Public Sub VerificaFeedBack()
        Try
            Dim link As String = ""
            If RealizaConecaoMysqlDataTable("select * from gw_assistencia_os where feed_enviado=1 and feed=0 and idloja='" & _idLojaCadastro & "'").Rows.Count > 0 Then
                link = "http://feedback.example/FeedBack/feedback.php?acao=VRIFICA FEED BACK&idloja=" & _idLojaCadastro
                If Not utilitarios.Web.EnviaDadosFeedBack(link, False) Then
                    Throw New Exception("Erro ao obter dados do provedor!" & vbNewLine & utilitarios.Web.Ocorrencia)
                End If
                ConsultaMysqlParametros("update gw_assistencia_os set feed=1, feed_datahora=@p0, feed_database=@p1,feed_texto=@p2,feed_estrela=@p3 where feed_enviado=1 and feed=0 and idloja=@p4 and numero_os=@p5", ObterDataHoraPadraoMysql(), ObterDataAtualPadraoMysql(), utilitarios.Web.FeedTexto, utilitarios.Web.FeedEstrela, _idLojaCadastro, utilitarios.Web.NumeroAtendimento)
                _totalFeedBacks = utilitarios.Web.TotalFeedBackFilnalizado
            End If
        Catch ex As Exception
            ' Every failure, including the remote error thrown above, reaches the caller as the
            ' same generic message.
            Throw New Exception("Nenhum feed back finalizado!")
        End Try
    End Sub


    ''' <summary>
    ''' Setting feed=1 drops the OS from CarregaGridFeed and from the pending check in
    ''' VerificaFeedBack without any answer being received.
    ''' </summary>
    Public Sub RemoverFeedBackLista()
        Try
            ConsultaMysqlParametros("update gw_assistencia_os set feed=1, motivo_remocao=@p0 where numero_os=@p1 and idloja=@p2", _motivoExclusao, _numeroAtendimento, _idLojaCadastro)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Loads the OS by number and customer and requires the customer to load and to have a valid
    ''' e-mail. It copies the OS fields used by the feedback link and the e-mail body into the
    ''' properties. It never returns False: a missing OS throws instead.
    ''' </summary>
    Public Function CarregaInformacoesOs() As Boolean
        Try
            Dim dataConsulta As DataTable = RealizaConecaoMysqlDataTable("select * from gw_assistencia_os where excluido=0 and numero_os='" & _numeroAtendimento & "' and codigo_cliente='" & _codigoCliente & "'")
            If dataConsulta.Rows.Count > 0 Then

                Clientes.idLojaCadastro = _idLojaCadastro
                Clientes.Codigo = _codigoCliente
                If Not Clientes.CarregaInformacoesClientes(False) Then
                    Throw New Exception("Cliente não cadastrado!")
                End If
                If Not ValidaEmail(Clientes.EmailCliente) Then
                    Throw New Exception("Email do cliente cadastrado inválido!")
                End If
                _emailCliente = Clientes.EmailCliente
                _fantasiaCliente = dataConsulta.Rows(0).Item("fantasia")
                _razaoCliente = dataConsulta.Rows(0).Item("razao")
                _solicitante = dataConsulta.Rows(0).Item("solicitante")
                _ocorrencia = dataConsulta.Rows(0).Item("ocorrencia")
                _solucao = dataConsulta.Rows(0).Item("solucao")
                _nomeTecnico = dataConsulta.Rows(0).Item("nome_tecnico")
                _fantasiaEmpresa = dataConsulta.Rows(0).Item("fantasia_empresa")
                _razaoEmpresa = dataConsulta.Rows(0).Item("razao_empresa")
                _dataHoraInicioAtendimento = dataConsulta.Rows(0).Item("datahora_iniciado")
                Return True
            Else
                Throw New Exception("Os não encontrada nº: " & _numeroAtendimento)
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Returns the e-mail body with inline CSS. It embeds technician, OS number, request date,
    ''' requester, ocorrencia and solucao from the fields loaded by CarregaInformacoesOs. The survey
    ''' link is used as the button target.
    ''' </summary>
    Private Function FormataHtmlOs(ByVal linkSuporte As String) As String
        Try
            Return "<html>" &
    "<head>" &
    "<style>" &
    "body{background-color:#f5f5f5;Font-family 'Segoe UI', Tahoma, Geneva, Verdana, sans-serif;}" &
    ".button {" &
    "border-radius: 20px;" &
    "border:none!important;" &
    "color: #0099cf;" &
    "padding: 10px 20px;" &
    "text-align: center;" &
    "text-decoration: none;" &
    "display: inline-block;" &
    "font-size: 16px;" &
    "margin: 4px 2px;" &
    "-webkit-transition-duration: 0.4s; /* Safari */" &
    "transition-duration: 0.4s;" &
    "cursor: pointer;" &
    "}" &
    ".buttonAzul {" &
    "background-color: white;" &
    "color: #0099cf;" &
    "border:none!important;" &
    "}" &
    ".buttonAzul:hover {" &
    "background-color: white;" &
    "color: #00b15e;" &
    "border:none!important;" &
    "}" &
    ".bordaShadow {" &
    "width:100%;" &
    "background-color:white!important;" &
    "padding:10px;" &
    "border-radius:5px;" &
    "height:auto;" &
    "box-shadow:0 3px 1px -2px rgba(0,0,0,.14), 0 1px 2px 0 rgba(0,0,0,.098), 0 1px 5px 0 rgba(0,0,0,.084);" &
    "-webkit-box-shadow: 0 3px 1px -2px rgba(0,0,0,.14), 0 1px 2px 0 rgba(0,0,0,.098), 0 1px 5px 0 rgba(0,0,0,.084);" &
    "-moz-box-shadow: 0 3px 1px -2px rgba(0,0,0,.14), 0 1px 2px 0 rgba(0,0,0,.098), 0 1px 5px 0 rgba(0,0,0,.084);" &
    "}" &
    "</style>" &
    "</head>" &
    "<body>" &
    "<div style=width:100%;display:inline-block;text-align:center;margin-top:33px;>" &
    "<div class='bordaShadow' style='display:inline-block;width:80%; max-width:990px; height:auto;text-align:left; border-radius:7px; background-color:white;padding:50px'>" &
    "<div id='logo' style='display:inline-block;float:right;margin-right:-10px'><img src='http://feedback.example/FeedBack/imagens/gw.png' width='53' height='31'/></div><br /><br /><br />" &
    "<h1 style='font-weight:bold;text-align:center'>Gostariamos de ouvir sua opinião.</h1><br /><br /><br /><br />" &
    "<!--TEXTO1--><span style='color:#777'>Recentemente, você entrou em contato com Empresa Exemplo.<br />Gostaríamos de saber como foi sua experiência.<br /><br /><br />Seu agente : " & _nomeTecnico & "<br />O número de seu atendimento: " & _numeroAtendimento & "<br />Data do Chamado: " & _dataHoraInicioAtendimento & "<br />Solicitante: " & _solicitante & "<br />Ocorrência: " & _ocorrencia & "<br />Solução: " & _solucao & "</span>" &
    "<!--BOTÃO--><br /><br /><br /><a href='" & linkSuporte & "' <button class='button buttonAzul' style=''>Participe da Pesquisa <i class='fa fa-500px'></i></button></a><br /><br /><br />" &
    "<!--BOTÃO--><!--TEXTO2--><span style=color:#777>Agradecemos o tempo dispensado para compartilhar sua opinião.<br /><br /><br />Atenciosamente, <br/>Empresa Exemplo S.A.</span></div>" &
    "<!--RODAPÉ--><div style='width:80%;max-width:990px;display:inline-block;text-align:left;padding-top:30px;padding-bottom:70px;'><span style='color:#999' > A pesquisa estará disponível por um período limitado. Esperamos que possa nos fornecer sua opinião para melhorarmos nossos serviços, atendimento e suporte.</span></div>" &
    "</div>" &
    "<!--LINK-->" &
    "</body>" &
    "</html>"
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Lists finished OS by one of the fixed option texts, which must match the caller's text
    ''' exactly, including "NomeTénico". Period and feedback-date searches are inclusive on both
    ''' ends. Name searches wrap the criterion in % for a contains match. Any other option text
    ''' leaves dataConsulta unassigned, so Nothing is returned.
    ''' </summary>
    Public Function ConsultaOsHistorico(ByVal opcaoProcura As String, ByVal dataInicial As Date, ByVal dataFinal As Date, ByVal criterioProcura As String) As DataTable
        Try
            Dim dataConsulta As DataTable
            ' Despite its name, this holds the column list placed between "select" and "from".
            Dim where As String = " * "
            Select Case opcaoProcura
                Case "Por Período"
                    dataConsulta = RealizaConecaoMysqlDataTable("select" & where & "from gw_assistencia_os where excluido=0 and idloja='" & _idLojaCadastro & "' and finalizado=1 and data_base>='" & FormataDataMysql(dataInicial) & "' and data_base<='" & FormataDataMysql(dataFinal) & "'")
                Case "Nº Os"
                    dataConsulta = ConsultaMysqlParametros("select" & where & "from gw_assistencia_os where excluido=0 and idloja=@p0 and finalizado=1 and numero_os=@p1", _idLojaCadastro, criterioProcura)
                Case "Fantasia"
                    dataConsulta = ConsultaMysqlParametros("select" & where & "from gw_assistencia_os where excluido=0 and idloja=@p0 and finalizado=1 and fantasia like @p1", _idLojaCadastro, "%" & criterioProcura & "%")
                Case "Razão"
                    dataConsulta = ConsultaMysqlParametros("select" & where & "from gw_assistencia_os where excluido=0 and idloja=@p0 and finalizado=1 and razao like @p1", _idLojaCadastro, "%" & criterioProcura & "%")
                Case "NomeTénico"
                    dataConsulta = ConsultaMysqlParametros("select" & where & "from gw_assistencia_os where excluido=0 and idloja=@p0 and finalizado=1 and nome_tecnico like @p1", _idLojaCadastro, "%" & criterioProcura & "%")
                Case "Data Feed Back"
                    dataConsulta = RealizaConecaoMysqlDataTable("select" & where & "from gw_assistencia_os where excluido=0 and feed=1 and idloja='" & _idLojaCadastro & "' and finalizado=1 and feed_database>='" & FormataDataMysql(dataInicial) & "' and feed_database<='" & FormataDataMysql(dataFinal) & "'")
                Case "Feeds Respondidos"
                    ' Lists every answered feedback of the store, newest OS number first, without
                    ' using the dates or the criterion.
                    dataConsulta = RealizaConecaoMysqlDataTable("select" & where & "from gw_assistencia_os where excluido=0 and feed=1 and idloja='" & _idLojaCadastro & "' and finalizado=1 and feed_enviado=1 order by numero_os desc")
            End Select
            Return dataConsulta
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Three views of training groups: every active row, the rows of the title currently in _titulo
    ''' in insertion order, or one row per distinct title. An unlisted selection returns Nothing.
    ''' </summary>
    Public Function CarregaListagemGrupoTreinamento(ByVal tipoSelecao As TipoAgrupamentoGrupoTreinamento) As DataTable
        Try
            Select Case tipoSelecao
                Case TipoAgrupamentoGrupoTreinamento.GRUPO_TREINAMENTO_LISTAGEM
                    Return RealizaConecaoMysqlDataTable("select * from gw_sistema_grupo_treinamento where excluido=0 and idloja='" & _idLojaCadastro & "'")
                Case TipoAgrupamentoGrupoTreinamento.GRUPO_TREINAMENTO_SELECIONADO_PELO_TITULO
                    Return RealizaConecaoMysqlDataTable("select * from gw_sistema_grupo_treinamento where excluido=0 and idloja='" & _idLojaCadastro & "' and titulo='" & UCase(_titulo) & "' order by id asc")
                Case TipoAgrupamentoGrupoTreinamento.GRUPO_TREINAMENTO_AGRUPADO_TITULO
                    Return RealizaConecaoMysqlDataTable("select titulo,excluido from gw_sistema_grupo_treinamento where excluido=0 and idloja='" & _idLojaCadastro & "' group by titulo order by titulo asc")
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Calendar data for forwarded, unfinished OS with a forecast date inside the inclusive range.
    ''' The grouped form returns a count per date. Rows with an empty fantasia, such as an OS still
    ''' holding only its initial insert, are left out.
    ''' </summary>
    Public Function CarregaAgendaCalendario(ByVal dataInicial As Date, ByVal dataFinal As Date, ByVal agrupado As Boolean) As DataTable
        Try
            If agrupado Then
                Return RealizaConecaoMysqlDataTable("select count(id) as total,data_previsao from gw_assistencia_os where excluido=0 and finalizado=0 and encaminhado=1 and idloja='" & _idLojaCadastro & "' and data_previsao>='" & FormataDataMysql(dataInicial) & "' and data_previsao<='" & FormataDataMysql(dataFinal) & "' and fantasia<>'' group by data_previsao order by data_previsao asc")
            Else
                Return RealizaConecaoMysqlDataTable("select * from gw_assistencia_os where excluido=0 and finalizado=0 and encaminhado=1 and idloja='" & _idLojaCadastro & "' and data_previsao>='" & FormataDataMysql(dataInicial) & "' and data_previsao<='" & FormataDataMysql(dataFinal) & "' and fantasia<>''")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Reschedules the OS like GravaAgendamentoAtendimento but matches by number instead of by id.
    ''' It does not touch encaminhado and raises no error when no row matches. It returns True
    ''' whenever no exception occurs.
    ''' </summary>
    Public Function AlteraAtendimentoOs() As Boolean
        Try
            RealizaConecaoMysqlDataTable("update gw_assistencia_os set codigo_tecnico='" & _codigoTecnico & "',nome_tecnico='" & _nomeTecnico & "',data_previsao='" & FormataDataMysql(_dataPrevisaoAgenda) & "',hora_previsao='" & _horaPrevisaoAgenda.ToString & "',datahora_previsao='" & FormataDataHoraMysql(_dataPrevisaoAgenda & " " & _horaPrevisaoAgenda.ToString) & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_os='" & _numeroAtendimento & "'")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Forwarded, unfinished OS for the single day in DataPrevisaoAgenda, earliest forecast time
    ''' first.
    ''' </summary>
    Public Function CarregaAtendimentoEncaminhado() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("select * from gw_assistencia_os where excluido=0 and idloja='" & _idLojaCadastro & "' and encaminhado=1 and finalizado=0 and data_previsao='" & FormataDataMysql(_dataPrevisaoAgenda) & "' and fantasia<>'' order by hora_previsao asc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Joins up to the 100 newest reminders into one text, with entries separated by a blank line.
    ''' A customer reminder is headed "First S (datahora)", built from the first name and the
    ''' initial of the second word of the operator name. A personal reminder (customer code zero,
    ''' current operator) is headed only by its datahora.
    ''' </summary>
    Public Function CarregaLembrete() As String
        Try
            Dim dataConsulta As New DataTable
            Dim stringRetorno As String = ""
            Dim partesNome() As String
            Dim stringLembrete As String = ""
            If _codigoCliente > 0 Then
                dataConsulta = RealizaConecaoMysqlDataTable("select * from gw_lembrete where codigo_cliente='" & _codigoCliente & "' order by id desc limit 0,100")
            Else
                dataConsulta = RealizaConecaoMysqlDataTable("select * from gw_lembrete where codigo_operador='" & CodigoUsuarioAbertura & "' and codigo_cliente=0 order by id desc limit 0,100")
            End If
            For i As Integer = 0 To dataConsulta.Rows.Count - 1
                stringLembrete = ""
                partesNome = Split(dataConsulta.Rows(i).Item("nome_operador"), " ")
                ' A one-word operator name is used whole, with no initial.
                If partesNome.Length > 1 Then
                    stringLembrete = partesNome(0) & " " & Mid(partesNome(1), 1, 1)
                Else
                    stringLembrete = partesNome(0)
                End If
                If _codigoCliente > 0 Then
                    stringLembrete &= " (" & dataConsulta.Rows(i).Item("datahora") & ")"
                Else
                    ' For personal reminders, the name header built above is discarded and only
                    ' the date is kept.
                    stringLembrete = dataConsulta.Rows(i).Item("datahora")
                End If

                If stringRetorno = "" Then
                    stringRetorno = stringLembrete & vbNewLine & dataConsulta.Rows(i).Item("lembrete")
                Else
                    stringRetorno &= vbNewLine & vbNewLine & stringLembrete & vbNewLine & dataConsulta.Rows(i).Item("lembrete")
                End If
            Next
            Return stringRetorno
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Maps the sector enum to the text stored in gw_lembrete.setor. An unlisted value returns
    ''' Nothing.
    ''' </summary>
    Public Function ObterNomeSetorLembrete(ByVal setor As SetorLembrete) As String
        Try
            Select Case setor
                Case SetorLembrete.COMPRAS
                    Return "COMPRAS"
                Case SetorLembrete.ESTOQUE
                    Return "ESTOQUE"
                Case SetorLembrete.FINANCEIRO
                    Return "FINANCEIRO"
                Case SetorLembrete.SUPORTE
                    Return "SUPORTE"
                Case SetorLembrete.TODOS
                    Return "TODOS"
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Scheduled work: forwarded and unfinished OS with a customer name, latest forecast first.
    ''' </summary>
    Public Function CarregaOsPendente() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("select * from gw_assistencia_os where excluido=0 and finalizado=0 and encaminhado=1 and idloja='" & _idLojaCadastro & "' and fantasia<>'' order by datahora_previsao desc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Attendances in progress: not yet forwarded nor finished, newest number first.
    ''' </summary>
    Public Function CarregaAtendimentoPendente() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("select * from gw_assistencia_os where excluido=0 and finalizado=0 and encaminhado=0 and idloja='" & _idLojaCadastro & "' and fantasia<>'' order by numero_os desc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Delegates to the web helper, which returns the licensed-PC history for CodigoCliente.
    ''' </summary>
    Public Function CarregaHistoricoPcs() As DataTable
        Try
            Return utilitarios.Web.CarregaHistoricoPcsLicenca(_codigoCliente)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' One row per product code with the quantity summed over the customer's active movements in
    ''' this store, ordered by description.
    ''' </summary>
    Public Function CarregaHistoricoProdutosVendidos() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("select codigo_produto,descricao,sum(qtd) as qtd,und_venda,grupo,subgrupo from gw_produto_mov where excluido=0 and codigo_cliente='" & _codigoCliente & "' and idloja='" & _idLojaCadastro & "' group by codigo_produto order by descricao asc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    Public Function CarregaHistoricoAtendimento() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("select * from gw_assistencia_os where excluido=0 and finalizado=1 and idloja='" & _idLojaCadastro & "' and codigo_cliente='" & _codigoCliente & "' order by datahora_iniciado desc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Maps the technician status enum to its stored text. "LIVRE" is the value
    ''' VerificaProximoTecnico searches for. An unlisted value returns Nothing.
    ''' </summary>
    Public Function ObterStatusTecnico(ByVal statusTecnico As StatusTecnicoAtendimento) As String
        Try
            Select Case statusTecnico
                Case StatusTecnicoAtendimento.AUSENTE
                    Return "AUSENTE"
                Case StatusTecnicoAtendimento.EM_ATENDIMENTO
                    Return "EM ATENDIMENTO"
                Case StatusTecnicoAtendimento.LIVRE
                    Return "LIVRE"
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Reads the logged-in operator's own status into SeuStatus, then picks the active, free
    ''' technician who has waited longest by oldest datahora_atendimento. For example, with two free
    ''' technicians stamped 09:00 and 08:30, the 08:30 one is returned, as "name S" with the
    ''' surname's initial. It returns False when no one is free.
    ''' </summary>
    Public Function VerificaProximoTecnico() As Boolean
        Try
            Dim consulta As New DataTable
            consulta = RealizaConecaoMysqlDataTable("select status from gw_suporte_operadores where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo_operador='" & CodigoUsuarioAbertura & "' and ativo=1")
            If consulta.Rows.Count > 0 Then
                _seuStatus = consulta.Rows(0).Item("status")
            End If
            consulta = RealizaConecaoMysqlDataTable("select nome_operador,sobrenome_operador,codigo_operador from gw_suporte_operadores where excluido=0 and idloja='" & _idLojaCadastro & "' and status='LIVRE' and ativo=1 order by datahora_atendimento asc limit 0,1")
            If consulta.Rows.Count > 0 Then
                _nomeTecnico = consulta.Rows(0).Item("nome_operador") & " " & Mid(consulta.Rows(0).Item("sobrenome_operador"), 1, 1)
                _codigoProximoTecnico = consulta.Rows(0).Item("codigo_operador")
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Without a customer code it returns False at once. Otherwise it loads into NumeroAtendimento
    ''' the oldest OS of that customer that is neither forwarded nor finished.
    ''' </summary>
    Public Function VerificaAtendimentoAberto() As Boolean
        Try
            Dim consulta As New DataTable
            If _codigoCliente <= 0 Then
                Return False
            End If
            consulta = RealizaConecaoMysqlDataTable("select numero_os from gw_assistencia_os where excluido=0 and finalizado=0 and encaminhado=0 and idloja='" & _idLojaCadastro & "' and codigo_cliente='" & _codigoCliente & "' order by id asc")
            If consulta.Rows.Count > 0 Then
                _numeroAtendimento = consulta.Rows(0).Item("numero_os")
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Creates or refreshes an attendance row. With no number, it reuses the customer's open OS
    ''' (unless called by the generator) or draws a new number and inserts a stub row. With a
    ''' number, it reloads that OS but keeps the caller's ocorrencia and solucao. It then rewrites
    ''' the row with customer, company, requester, module and start data, and reloads the fields.
    ''' </summary>
    Public Function GravaAtendimentoSuporte(Optional geracaoPeloGestor As Boolean = False) As Boolean
        Try
            Dim dataConsulta As New DataTable
            Dim idRegistroOs As Double = 0
            Dim horaInicio As String = ""
            Dim ocorrenciaSalvo As String = ""
            Dim solucaoSalvo As String = ""
            Clientes.idLojaCadastro = _idLojaCadastro
            Clientes.Codigo = _codigoCliente
            If IsNothing(_tipoOs) Then _tipoOs = SuporteTipoOs.VINCULADA
            ' The customer must load only for VINCULADA orders. Other types go on with whatever
            ' customer data Clientes holds.
            If Not Clientes.CarregaInformacoesClientes(False) AndAlso _tipoOs = SuporteTipoOs.VINCULADA Then
                Throw New Exception("Não foi possível selecionar os dados do cliente!")
            End If
            If _numeroAtendimento <= 0 Then
                If Not geracaoPeloGestor AndAlso VerificaAtendimentoAberto() Then
                    ' On reuse, the default load replaces ocorrencia and solucao with the values
                    ' already stored on the open OS.
                    If Not CarregaVariaveisAtendimento() Then
                        Throw New Exception("Não foi possível selecionar o atendimento nº: " & _numeroAtendimento)
                    End If
                    horaInicio = _horaInicioAtendimento.ToString
                Else
                    ' The new number comes from GeraNumeroSuporte. The stub row gives the later
                    ' lookup by number something to find.
                    _numeroAtendimento = GeraNumeroSuporte()
                    RealizaConecaoMysqlDataTable("insert gw_assistencia_os (numero_os,idloja) values ('" & _numeroAtendimento & "','" & _idLojaCadastro & "')")
                    ' The start moment is captured only when the OS is created. Reused and
                    ' reloaded OS keep their original start.
                    _dataHoraInicioAtendimento = Date.Now
                    _dataInicioAtendimento = Date.Now.Date
                    horaInicio = TimeOfDay.ToString("HH:mm:ss")
                End If
            Else
                ' The caller's text is saved around the reload so the edits are not overwritten by
                ' the stored values.
                ocorrenciaSalvo = _ocorrencia
                solucaoSalvo = _solucao
                CarregaVariaveisAtendimento()
                _ocorrencia = ocorrenciaSalvo
                _solucao = solucaoSalvo
                horaInicio = _horaInicioAtendimento.ToString
            End If
            dataConsulta = RealizaConecaoMysqlDataTable("select id from gw_assistencia_os where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_os='" & _numeroAtendimento & "'")
            If dataConsulta.Rows.Count > 0 Then
                idRegistroOs = dataConsulta.Rows(0).Item("id")
            Else
                Throw New Exception("Não foi possível obter o numero do atendimento!")
            End If
            ' Single quotes are stripped and the text uppercased before it goes into the SQL
            ' literals below.
            _solicitante = UCase(Replace(_solicitante, "'", ""))
            _ocorrencia = UCase(Replace(_ocorrencia, "'", ""))
            _solucao = UCase(Replace(_solucao, "'", ""))
            ' The technician is set to the logged-in user. GeraOrdemServico reassigns the desired
            ' technician afterwards.
            RealizaConecaoMysqlDataTable("update gw_assistencia_os set data_base='" & ObterDataAtualPadraoMysql() & "',datahora='" & ObterDataHoraPadraoMysql() & "',codigo_cliente='" & _codigoCliente & "',fantasia='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Clientes.NomeFantasia & "") & "',razao='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Clientes.RazaoEmpresa & "") & "',codigo_operador='" & CodigoUsuarioAbertura & "',nome_operador='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(NomeUsuarioAbertura) & "',codigo_tecnico='" & CodigoUsuarioAbertura & "',nome_tecnico='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(NomeUsuarioAbertura) & "',data_iniciado='" & FormataDataMysql(_dataInicioAtendimento) & "',hora_iniciado='" & horaInicio & "',datahora_iniciado='" & FormataDataHoraMysql(_dataHoraInicioAtendimento) & "',sistema='" & _sistemaEmpresa & "',solicitante='" & _solicitante & "',fantasia_empresa='" & mdllicenca.NomeFantasia & "',razao_empresa='" & mdllicenca.RazaoSocial & "',modulo='" & _modulo & "',sub_modulo='" & _subModulo & "',ocorrencia='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(_ocorrencia) & "',solucao='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(_solucao) & "',empresa_endereco='" & mdllicenca.EnderecoEmpresa & "',empresa_numero='" & mdllicenca.NumeroEmpresa & "',empresa_bairro='" & mdllicenca.BairroEmpresa & "',empresa_cidade='" & mdllicenca.CidadeEmpresa & "',empresa_ddd='" & mdllicenca.DddFixoEmpresa & "',empresa_telefone='" & mdllicenca.TelefoneEmpresa & "',empresa_cnpj='" & mdllicenca.CnpjEmpresa & "',empresa_ie='" & mdllicenca.IeEmpresa & "',cliente_endereco='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Clientes.EnderecoCliente & "") & "',cliente_endereco_numero='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Clientes.NumeroCliente & "") & "',cliente_endereco_complemento='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Clientes.ComplementoCliente & "") & "',cliente_bairro='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Clientes.BairroCliente & "") & "',cliente_cidade='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Clientes.CidadeCliente & "") & "',cliente_cnpj='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Clientes.CPFCNPJ & "") & "',cliente_ddd='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Clientes.DDDCliente & "") & "',cliente_telefone='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Clientes.TelefoneCliente & "") & "' where id='" & idRegistroOs & "'")
            ' The reload only finds OS that are neither forwarded nor finished, which is why
            ' GeraOrdemServico schedules the OS only after this call.
            If Not CarregaVariaveisAtendimento() Then
                Throw New Exception("Não foi possível obter os dados no atendimento!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Loads the open, not-forwarded OS identified by NumeroAtendimento into the fields and
    ''' refreshes Clientes for its customer. It also builds the last-attendance text. With
    ''' carregarOcorrenciaSolucao False, the caller's ocorrencia and solucao are kept. It returns
    ''' False when no such OS exists.
    ''' </summary>
    Public Function CarregaVariaveisAtendimento(Optional ByVal carregarOcorrenciaSolucao As Boolean = True) As Boolean
        Try
            Dim dataConsulta As New DataTable
            dataConsulta = RealizaConecaoMysqlDataTable("select * from gw_assistencia_os where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_os='" & _numeroAtendimento & "' and encaminhado=0 and finalizado=0")
            If dataConsulta.Rows.Count > 0 Then
                ' The number and customer code are taken from the row, so Clientes is loaded for
                ' the OS's own customer.
                _numeroAtendimento = dataConsulta.Rows(0).Item("numero_os")
                _codigoCliente = dataConsulta.Rows(0).Item("codigo_cliente")
                Clientes.idLojaCadastro = _idLojaCadastro
                Clientes.Codigo = _codigoCliente
                If IsNothing(_tipoOs) Then _tipoOs = SuporteTipoOs.VINCULADA
                If Not Clientes.CarregaInformacoesClientes(False) AndAlso _tipoOs = SuporteTipoOs.VINCULADA Then
                    Throw New Exception("Não foi possível selecionar os dados do cliente!")
                End If
                If carregarOcorrenciaSolucao Then
                    ' A NULL column becomes an empty string. The columns read below are assigned
                    ' without such a check.
                    _ocorrencia = IIf(IsDBNull(dataConsulta.Rows(0).Item("ocorrencia")), "", dataConsulta.Rows(0).Item("ocorrencia"))
                    _solucao = IIf(IsDBNull(dataConsulta.Rows(0).Item("solucao")), "", dataConsulta.Rows(0).Item("solucao"))
                End If
                _codigoTecnico = dataConsulta.Rows(0).Item("codigo_tecnico")
                _nomeTecnico = dataConsulta.Rows(0).Item("nome_tecnico")
                _dataInicioAtendimento = dataConsulta.Rows(0).Item("data_iniciado")
                _horaInicioAtendimento = dataConsulta.Rows(0).Item("hora_iniciado")
                _dataHoraInicioAtendimento = dataConsulta.Rows(0).Item("datahora_iniciado")
                _sistemaEmpresa = dataConsulta.Rows(0).Item("sistema")
                _solicitante = dataConsulta.Rows(0).Item("solicitante")
                _modulo = dataConsulta.Rows(0).Item("modulo")
                _subModulo = dataConsulta.Rows(0).Item("sub_modulo")

                ' DataFeriado must be set first because VerificaDiaSemana derives the weekday from
                ' it.
                utilitarios.DataFeriado = CDate(dataConsulta.Rows(0).Item("datahora_iniciado")).Date
                _ultimoAtendimentoData = dataConsulta.Rows(0).Item("datahora_iniciado") & " (" & utilitarios.VerificaDiaSemana(False) & ")"
                _ultimoTecnicoAtendimento = dataConsulta.Rows(0).Item("nome_tecnico")
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Loads the date and technician of the customer's most recently created finished OS into the
    ''' last-attendance properties. It returns False when there is none.
    ''' </summary>
    Public Function ObtemUltimoAtendimentoDoCliente() As Boolean
        Try
            Dim dataConsulta As New DataTable
            dataConsulta = RealizaConecaoMysqlDataTable("select * from gw_assistencia_os where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo_cliente='" & _codigoCliente & "' and finalizado=1 order by id desc limit 0,1")
            If dataConsulta.Rows.Count > 0 Then
                utilitarios.DataFeriado = CDate(dataConsulta.Rows(0).Item("datahora_iniciado")).Date
                _ultimoAtendimentoData = dataConsulta.Rows(0).Item("datahora_iniciado") & " (" & utilitarios.VerificaDiaSemana(False) & ")"
                _ultimoTecnicoAtendimento = dataConsulta.Rows(0).Item("nome_tecnico")
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Produces the next OS number from the auto-increment id of gw_assistencia_numero. It inserts
    ''' a row tagged with this terminal's NumeroCaixa and reads back the highest id for that
    ''' terminal. It then deletes that terminal's rows up to that id and returns the id. Filtering
    ''' by NumeroCaixa keeps terminals from reading each other's ids.
    ''' </summary>
    Private Function GeraNumeroSuporte() As Double
        Try
            Dim consultaRetornoid As New DataTable
            RealizaConecaoMysqlDataTable("insert into gw_assistencia_numero (numero_caixa) values ('" & mdllicenca.NumeroCaixa & "')")
            consultaRetornoid = RealizaConecaoMysqlDataTable("select id from gw_assistencia_numero where numero_caixa='" & mdllicenca.NumeroCaixa & "' order by id desc limit 0,1")
            If consultaRetornoid.Rows.Count > 0 Then
                RealizaConecaoMysqlDataTable("delete from gw_assistencia_numero where numero_caixa='" & mdllicenca.NumeroCaixa & "' and id<='" & consultaRetornoid.Rows(0).Item("id") & "'")
                Return consultaRetornoid.Rows(0).Item("id")
            Else
                Throw New Exception("Erro ao gerar o numero do atendimento!")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Prepares a customer for attendance. It returns False when the customer does not load or when
    ''' the user declines to serve a reseller's customer. It also notes whether the customer has
    ''' maintenance, collects open accounts into DescricaoPendenciaFinanceira, and loads the last
    ''' finished attendance.
    ''' </summary>
    Public Function ConsultaCliente() As Boolean
        Try
            Dim dataConsulta As New DataTable
            Clientes.idLojaCadastro = _idLojaCadastro
            Clientes.Codigo = _codigoCliente
            If Not Clientes.CarregaInformacoesClientes(False) Then
                Return False
            End If
            gestor.IdLojaCadastro = _idLojaCadastro
            gestor.Licenca.CodigoCliente = _codigoCliente
            ' When maintenance is on record, SistemaEmpresa gets the fixed system name and the
            ' maintenance record is checked for a master customer.
            If gestor.Licenca.ConsultaManutencaoGw() Then
                _sistemaEmpresa = "GARÇOM WEB"
                Dim manutencao As GwOffice.Models.gw_sistema_manutencao = gestorLicenca.ObterDadosManutencao(_codigoCliente).FirstOrDefault
                ' Only a positive master id other than the excluded one leads to the parent
                ' customer lookup.
                If manutencao.id_master > 0 And manutencao.id_master <> 1674 Then
                    cadastroDllGlobal.Cliente.IdLoja = mdllicenca.Idloja
                    cadastroDllGlobal.Cliente.CodigoCliente = manutencao.id_master
                    Dim ClientePai As GwOffice.Models.gw_clientes = cadastroDllGlobal.Cliente.ObterClientesModel(GwCadastro.OpcaoPesquisaCliente.CODIGO_CLIENTE).FirstOrDefault
                    If IsNothing(ClientePai) Then
                        Throw New Exception("Este cliente está vinculado á uma revenda. Mas o cadastro desta revenda não foi encontrado no banco de dados!")
                    Else
                        If ClientePai.revenda = 1 Then
                            ' Shows a modal Yes/No prompt with No as the default button. Answering
                            ' No aborts the attendance with False.
                            If Windows.Forms.MessageBox.Show("Este é um cliente da Revenda " & ClientePai.nome & ". Deseja continuar o atendimento?", "Gw", Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Warning, Windows.Forms.MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                                Return False
                            End If
                        End If
                    End If
                End If
            End If
            financeiro.DadosGerais.IdLojaCadastro = _idLojaCadastro
            financeiro.CredorDevedor.CodigoCredorDevedor = _codigoCliente
            financeiro.CredorDevedor.SetorCadastro = SetorCadastro.CLIENTES

            ' Passes the date five days before today along with the customer code to the finance
            ' lookup.
            dataConsulta = financeiro.CarregaContasPeloCodigoCliente(Date.Now.Date.AddDays(-5), _codigoCliente)
            If dataConsulta.Rows.Count > 0 Then
                For i As Integer = 0 To dataConsulta.Rows.Count - 1
                    ' Each account adds a line "Nº: id Vencimento: due date", appended to any text
                    ' already in the field.
                    If _descricaoPendenciaFinanceira = "" Then
                        _descricaoPendenciaFinanceira = "Nº: " & dataConsulta.Rows(i).Item("id") & " Vencimento: " & dataConsulta.Rows(i).Item("data_vencimento")
                    Else
                        _descricaoPendenciaFinanceira &= vbNewLine & "Nº: " & dataConsulta.Rows(i).Item("id") & " Vencimento: " & dataConsulta.Rows(i).Item("data_vencimento")
                    End If
                Next
            End If
            ConsultaUltimoAtendimento()
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Same lookup and formatting as ObtemUltimoAtendimentoDoCliente, reading only the two columns
    ''' it needs.
    ''' </summary>
    Public Function ConsultaUltimoAtendimento() As Boolean
        Try
            Dim dataConsulta As New DataTable
            dataConsulta = RealizaConecaoMysqlDataTable("select datahora_iniciado,nome_tecnico from gw_assistencia_os where excluido=0 and finalizado=1 and idloja='" & _idLojaCadastro & "' and codigo_cliente='" & _codigoCliente & "' order by id desc limit 0,1")
            If dataConsulta.Rows.Count > 0 Then
                utilitarios.DataFeriado = CDate(dataConsulta.Rows(0).Item("datahora_iniciado")).Date
                _ultimoAtendimentoData = dataConsulta.Rows(0).Item("datahora_iniciado") & " (" & utilitarios.VerificaDiaSemana(False) & ")"
                _ultimoTecnicoAtendimento = dataConsulta.Rows(0).Item("nome_tecnico")
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Active support operators of the store, ordered by full name.
    ''' </summary>
    Public Function CarregaOperadoresSuporte() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("select * from gw_suporte_operadores where idloja='" & _idLojaCadastro & "' and excluido=0 order by nome_completo asc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Sets the status of the suggestion whose id is NumeroSugestao. It records the logged-in user
    ''' as programmer with the current date and time, and returns True when no exception occurs.
    ''' </summary>
    Public Function AlteraStatusSugestao(ByVal statusSelecionado As StatusSuporte) As Boolean
        Try
            RealizaConecaoMysqlDataTable("update gw_sistema_sugestao_novo set status='" & ObterNomeStatus(statusSelecionado) & "',codigo_programador='" & CodigoUsuarioAbertura & "',nome_programador='" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(NomeUsuarioAbertura) & "',datahora_programador='" & ObterDataHoraPadraoMysql() & "',data_base_programador='" & ObterDataAtualPadraoMysql() & "' where id='" & _numeroSugestao & "'")
            Return True
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Downloads a stored zip from the given server folder, Sugestao by default. It extracts every
    ''' entry into TempImg, overwriting existing files, and returns the full path of the RTF inside.
    ''' It throws when the download fails or the expected RTF is not present after extraction.
    ''' </summary>
    Public Function CarregaDocumentoSugestao(Optional ByVal caminhoPastaProvedor As String = "Sugestao") As String
        Try
            If Not utilitarios.DownloadArquivo("http://" & ServidorBancoGw & ":" & PortaWamp & "/GwFuncoes/" & caminhoPastaProvedor & "/" & _nomeArquivoCarregamento, Application.StartupPath & "\TempImg\" & _nomeArquivoCarregamento) Then
                Throw New Exception("Falha ao carregar o documento!")
            End If
            Dim zip As New Ionic.Zip.ZipFile(Application.StartupPath & "\TempImg\" & _nomeArquivoCarregamento)

            For Each zipe As Ionic.Zip.ZipEntry In zip
                zipe.Extract(Application.StartupPath & "\TempImg\", Ionic.Zip.ExtractExistingFileAction.OverwriteSilently)
            Next
            ' Strips both suffixes and appends ".rtf". For example, "X.rtf.zip" becomes "X" and
            ' then "X.rtf", the file name written by the upload methods. The result also replaces
            ' NomeArquivoCarregamento.
            _nomeArquivoCarregamento = Replace(_nomeArquivoCarregamento, ".rtf", "")
            _nomeArquivoCarregamento = Replace(_nomeArquivoCarregamento, ".zip", "")
            _nomeArquivoCarregamento = _nomeArquivoCarregamento & ".rtf"
            If Not IO.File.Exists(Application.StartupPath & "\TempImg\" & _nomeArquivoCarregamento) Then
                Throw New Exception("Arquivo não encontrado!")
            End If
            Return Application.StartupPath & "\TempImg\" & _nomeArquivoCarregamento
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Grouped mode returns one row per module for module pickers. Ungrouped mode returns every
    ''' module and submodule row.
    ''' </summary>
    Public Function CarregaModuloCadastrados(Optional ByVal agrupar As Boolean = True) As DataTable
        Try
            If agrupar Then
                Return RealizaConecaoMysqlDataTable("select * from gw_sistema_sugestao_modulos where excluido=0 and idloja='" & _idLojaCadastro & "' group by modulo order by modulo asc")
            Else
                Return RealizaConecaoMysqlDataTable("select * from gw_sistema_sugestao_modulos where excluido=0 and idloja='" & _idLojaCadastro & "' order by modulo asc")
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Submodules of the module currently in Modulo.
    ''' </summary>
    Public Function CarregaSubModuloCadastrados() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("select * from gw_sistema_sugestao_modulos where excluido=0 and idloja='" & _idLojaCadastro & "' and modulo='" & _modulo & "' order by modulo asc")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Suggestions with the given status. Pending ones are ordered newest first by insertion and
    ''' ones in development newest first by programmer time. Concluded ones get no explicit order.
    ''' </summary>
    Public Function CarregaListagemSugestoesLancadas(ByVal statusSugestao As StatusSuporte) As DataTable
        Try
            Dim orderBY As String = ""
            Select Case statusSugestao
                Case StatusSuporte.PENDENTE
                    orderBY = " order by datahora_insercao desc"
                Case StatusSuporte.DESENVOLVIMENTO
                    orderBY = " order by datahora_programador desc"
            End Select
            Return RealizaConecaoMysqlDataTable("select * from gw_sistema_sugestao_novo where excluido=0 and status='" & ObterNomeStatus(statusSugestao) & "' " & orderBY)
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Maps the suggestion status enum to the stored text. An unlisted value returns Nothing.
    ''' </summary>
    Public Function ObterNomeStatus(ByVal status As StatusSuporte) As String
        Try
            Select Case status
                Case StatusSuporte.CONCLUIDO
                    Return "CONCLUIDO"
                Case StatusSuporte.DESENVOLVIMENTO
                    Return "DESENVOLVIMENTO"
                Case StatusSuporte.PENDENTE
                    Return "PENDENTE"
            End Select
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Up to 100 finished OS of the store still awaiting a feedback answer, newest number first,
    ''' with the columns shown in the feedback grid. The feedback and send timestamps are formatted
    ''' day/month/year hour:minute only when feed_enviado=1. Otherwise an empty value is formatted
    ''' instead.
    ''' </summary>
    Public Function CarregaGridFeed() As DataTable
        Try
            Return RealizaConecaoMysqlDataTable("select excluido,numero_os,codigo_cliente,fantasia,razao,solicitante,nome_tecnico,datahora_iniciado,datahora_finalizado,tempo_atendimento,ocorrencia,solucao,DATE_FORMAT(CONVERT(if(feed_enviado=1,feed_datahora,''),char(50)),'%d/%m/%Y %H:%i') as feed_datahora,DATE_FORMAT(CONVERT(if(feed_enviado=1,feed_datahora_envio,''),char(50)),'%d/%m/%Y %H:%i') as feed_datahora_envio,feed_nome_operador_envio,feed_estrela,feed_enviado from gw_assistencia_os where excluido=0 and finalizado=1 and feed=0 and idloja='" & _idLojaCadastro & "' order by numero_os desc limit 0,100")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Function


End Class
