' Fills the labels of an rpt_nfe_evento report from one stored event row, so the event can be
' shown or printed. The caller first sets the store, event number, control number and entry id,
' assigns the report to rptEvento and picks SetorEvento, then calls ExibeEvento. That method reads
' the row from gw_nota_evento and loads recipient and identification data for the same control
' number through two helper objects. It then copies these values, together with the emitter values
' it reads from CnpjEmpresa, RazaoSocial and NomeVersaoGw, into the report.
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing

Public Class cls_nfe_eventos
    ''' <summary>
    ''' Helper objects are kept between calls, and each ExibeEvento call resets their store and
    ''' control number before loading them again.
    ''' </summary>
    Private Destinatario As New cls_destinatario
    Private Identificacao As New cls_nfe_identificacao

    Private _idLojaCadastro As Integer
    Private _numeroEvento As Integer
    ''' <summary>
    ''' This must be assigned before ExibeEvento is called, because every label write goes through
    ''' it.
    ''' </summary>
    Private _rptEvento As rpt_nfe_evento
    Private _numeroControle As Integer
    Private _setorEvento As NFeEvento
    Private _idLancamento As Integer


    Public Property IdLancamento() As Integer
        Get
            Return _idLancamento
        End Get
        Set(ByVal value As Integer)
            _idLancamento = value
        End Set
    End Property

    Public Property SetorEvento() As NFeEvento
        Get
            Return _setorEvento
        End Get
        Set(ByVal value As NFeEvento)
            _setorEvento = value
        End Set
    End Property

    Public Property NumeroControle() As Integer
        Get
            Return _numeroControle
        End Get
        Set(ByVal value As Integer)
            _numeroControle = value
        End Set
    End Property

    Public Property rptEvento() As rpt_nfe_evento
        Get
            Return _rptEvento
        End Get
        Set(ByVal value As rpt_nfe_evento)
            _rptEvento = value
        End Set
    End Property

    Public Property NumeroEvento() As Integer
        Get
            Return _numeroEvento
        End Get
        Set(ByVal value As Integer)
            _numeroEvento = value
        End Set
    End Property

    Public Property IdLojaCadastro() As Integer
        Get
            Return _idLojaCadastro
        End Get
        Set(ByVal value As Integer)
            _idLojaCadastro = value
        End Set
    End Property

    Public Sub ExibeEvento()
        Try
            Dim dta As New DataTable
            ' A row is found only when all four filters match, and the values are put into the SQL
            ' text as quoted strings. If several rows match, only the first is used.
            dta = RealizaConecaoMysqlDataTable("select * from gw_nota_evento where idloja='" & _idLojaCadastro & "' and numero_evento='" & _numeroEvento & "' and numero_controle='" & _numeroControle & "' and id='" & _idLancamento & "'")

            If dta.Rows.Count > 0 Then

                Destinatario.IdLojaCadastro = _idLojaCadastro
                ' The control number is read from the row instead of the field, but it holds the
                ' same value because the query filters on it.
                Destinatario.NumeroControle = dta.Rows(0)("numero_controle")
                Destinatario.CarregaInformacoesDestinatario()

                Identificacao.IdLojaCadastro = _idLojaCadastro
                Identificacao.NumeroControle = dta.Rows(0)("numero_controle")
                Identificacao.CarregaDadosIndentificacao()

                _rptEvento.lblAmbiente.Text = dta.Rows(0)("ambiente")
                _rptEvento.lblChaveAcesso.Text = dta.Rows(0)("chave_nfe")
                _rptEvento.lblCnpjDestinatario.Text = Destinatario.CNPJ
                _rptEvento.lblCnpjEmitente.Text = CnpjEmpresa
                _rptEvento.lblCodigoEvento.Text = dta.Rows(0)("tipo_evento")
                ' .Date removes the time of day, so only the issue date reaches the label.
                _rptEvento.lblDataEmissao.Text = Identificacao.DataEmissao.Date
                _rptEvento.lblDataHora.Text = dta.Rows(0)("datahora_registro")
                _rptEvento.lblDescricaoCarta.Text = dta.Rows(0)("msg_operador")
                _rptEvento.lblIdEvento.Text = dta.Rows(0)("id_prot")
                _rptEvento.lblNumeroNota.Text = dta.Rows(0)("numero_nota")
                _rptEvento.lblNumeroProtocolo.Text = dta.Rows(0)("numero_protocolo")
                _rptEvento.lblRazaoDestinatario.Text = Destinatario.xNome
                _rptEvento.lblRazaoEmitente.Text = RazaoSocial
                _rptEvento.lblSequenciaEvento.Text = dta.Rows(0)("numero_evento")
                _rptEvento.lblSerie.Text = Identificacao.NumeroSerie
                _rptEvento.lblVersao.Text = NomeVersaoGw

                ' Only CARTA_CORRECAO is tested, so every other value gets the cancellation
                ' wording and the correction notice is hidden.
                If _setorEvento = NFeEvento.CARTA_CORRECAO Then
                    _rptEvento.lblTextoAvisoCartaCorrecao.Visible = True
                    _rptEvento.lblTextoProtocolo.Text = "PROTOCOLO DE AUTORIZAÇÃO DA CARTA DE CORREÇÃO"
                    _rptEvento.lblTextoDescricaoOcorrencia.Text = "DESCRIÇÃO DA CORREÇÃO"
                Else
                    _rptEvento.lblTextoAvisoCartaCorrecao.Visible = False
                    _rptEvento.lblTextoProtocolo.Text = "PROTOCOLO DE AUTORIZAÇÃO DO CANCELAMENTO"
                    _rptEvento.lblTextoDescricaoOcorrencia.Text = "DESCRIÇÃO DO CANCELAMENTO"
                End If

            Else
                ' When no row matches, the caller gets an exception rather than a half-filled
                ' report.
                Throw New Exception("Não foi possível selecionar o evento,operação cancelada!")
            End If
        Catch ex As Exception
            ' Every failure, including the one above, reaches the caller as a plain Exception that
            ' carries only the original message.
            Throw New Exception(ex.Message)
        End Try
    End Sub


End Class
