''' <summary>
''' Holds one product's store, code, group, subgroup, description, production flag and unit price,
''' and loads the descriptive fields from the database. Set IdLojaCadastro and CodigoProduto first;
''' CarregaVariaveisProduto then queries gw_produto for a non-deleted row matching both, copies
''' grupo, subgrupo, descricao, producao and valor_venda from the first row into the fields and
''' returns True. With no match it returns False and leaves the fields as they were. Any error,
''' including a column value that cannot be converted to its field's type, is shown in a critical
''' message box and the method returns False.
''' </summary>
Public Class cls_cadastro_produtos

    Private _idLojaCadastro As Integer
    Private _codigoProduto As Double
    Private _grupo As String
    Private _subGrupo As String
    Private _descricao As String
    Private _producao As Boolean
    Private _valorUnitario As Double

    Property ValorUnitario() As Double
        Get
            Return _valorUnitario
        End Get
        Set(value As Double)
            _valorUnitario = value
        End Set
    End Property
    Property Producao() As Boolean
        Get
            Return _producao
        End Get
        Set(value As Boolean)
            _producao = value
        End Set
    End Property
    Property Descricao() As String
        Get
            Return _descricao
        End Get
        Set(value As String)
            _descricao = value
        End Set
    End Property
    Property SubGrupo() As String
        Get
            Return _subGrupo
        End Get
        Set(value As String)
            _subGrupo = value
        End Set
    End Property
    Property Grupo() As String
        Get
            Return _grupo
        End Get
        Set(value As String)
            _grupo = value
        End Set
    End Property
    Property CodigoProduto() As Double
        Get
            Return _codigoProduto
        End Get
        Set(value As Double)
            _codigoProduto = value
        End Set
    End Property
    Property IdLojaCadastro() As Integer
        Get
            Return _idLojaCadastro
        End Get
        Set(value As Integer)
            _idLojaCadastro = value
        End Set
    End Property
    Function CarregaVariaveisProduto() As Boolean
        Try
            Dim tbprodutos As New DataTable
            tbprodutos = mdlfuncoesgerais.RealizaConecaoMysqlDinamicaDataTable("select * from gw_produto where excluido=0 and idloja='" & _idLojaCadastro & "' and codigo='" & _codigoProduto & "'", 1, 30, True)
            If tbprodutos.Rows.Count > 0 Then
                _grupo = tbprodutos.Rows(0).Item("grupo")
                _subGrupo = tbprodutos.Rows(0).Item("subgrupo")
                _descricao = tbprodutos.Rows(0).Item("descricao")
                _producao = tbprodutos.Rows(0).Item("producao")
                _valorUnitario = tbprodutos.Rows(0).Item("valor_venda")

                Return True

            End If

            Return False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Cydarel")
            Return False
        End Try
    End Function
End Class
