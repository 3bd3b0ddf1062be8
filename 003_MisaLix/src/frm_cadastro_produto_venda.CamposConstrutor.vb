' Holds the helper objects the form creates once and shares across its partial class, builds the
' designer controls in the constructor, and releases those controls before base disposal.
Imports System.Windows.Forms

Partial Public Class frm_cadastro_produto_venda
    Inherits DevExpress.XtraEditors.XtraForm

#Region "OBJETOS CLASSES"
    ''' <summary>
    ''' Public, unlike the other fields, so code outside the form can reach the product object.
    ''' </summary>
    Public Produto As New cls_produto_venda
    Dim Cfop As New cls_Cfop
    Dim Ncm As New cls_Ncm
    Dim IssFederalMunicipal As New cls_IssFederalMunicipal
    Dim GrupoSubGrupo As New cls_cadastro_grupo_subgrupo
    Dim Fornecedor As New cls_cadastro_fornecedor
    Dim TabelaPreco As New ProdutoTabelaPreco
    Dim utilitarios As New cls_utilitarios
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form is disposed even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer

End Class
