''' <summary>
''' Holds one set of settings in memory: two flags, three text values and a printer-settings object,
''' with no logic of its own. Each property setter stores the value unchanged and the getter returns
''' it, so there is no validation. Until set, the text values are Nothing and the flags are False.
''' Impressoras is a public field rather than a property, created new with each instance, so callers
''' can change its contents or replace it entirely.
''' </summary>
Public Class cls_configuracao_config
    Private _exportacaoCadastro As Boolean
    Private _provedorGwMobile As String
    Private _versaoSistema As String
    Private _linkEcommerce As String
    Private _orcamentoRealizarBaixaFinalizacao As Boolean

    Public Property OrcamentoRealizarBaixaFinalizacao() As Boolean
        Get
            Return Me._orcamentoRealizarBaixaFinalizacao
        End Get
        Set(ByVal value As Boolean)
            Me._orcamentoRealizarBaixaFinalizacao = value
        End Set
    End Property

    Public Property LinkEcommerce() As String
        Get
            Return Me._linkEcommerce
        End Get
        Set(ByVal value As String)
            Me._linkEcommerce = value
        End Set
    End Property

    Public Property VersaoSistema() As String
        Get
            Return Me._versaoSistema
        End Get
        Set(ByVal value As String)
            Me._versaoSistema = value
        End Set
    End Property

    Public Property ProvedorGwMobile() As String
        Get
            Return Me._provedorGwMobile
        End Get
        Set(ByVal value As String)
            Me._provedorGwMobile = value
        End Set
    End Property

    Public Property ExportacaoCadastro() As Boolean
        Get
            Return Me._exportacaoCadastro
        End Get
        Set(ByVal value As Boolean)
            Me._exportacaoCadastro = value
        End Set
    End Property

    Public Impressoras As New cls_configuracao_impressoras

End Class
