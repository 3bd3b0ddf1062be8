Option Strict Off
Option Explicit On

'''<summary>
'''The quotations' typed data set, as the quotation summary layout and gw_orcamentoTableAdapter use it: table
'''gw_orcamento with the columns the adapter's query fills.
'''</summary>
<Global.System.ComponentModel.DesignerCategoryAttribute("code"),
 Global.System.ComponentModel.ToolboxItem(True)>
Public Class dtOrcamento
    Inherits Global.System.Data.DataSet

    Public ReadOnly Property gw_orcamento As gw_orcamentoDataTable

    Public Sub New()
        MyBase.New
        Me.DataSetName = "dtOrcamento"
        Me.gw_orcamento = New gw_orcamentoDataTable()
        MyBase.Tables.Add(Me.gw_orcamento)
    End Sub

    '''<summary>
    '''The quotation lines (gw_orcamento) the adapter reads and saves.
    '''</summary>
    Public Class gw_orcamentoDataTable
        Inherits Global.System.Data.DataTable

        Public Sub New()
            MyBase.New("gw_orcamento")
            Dim colunas = {("id", GetType(Integer)), ("acrescimo", GetType(Decimal)), ("cnpj", GetType(String)), ("codigo_cliente", GetType(Long)),
                ("codigo_produto", GetType(Long)), ("data_base", GetType(Date)), ("datahora", GetType(Date)), ("desconto", GetType(Decimal)),
                ("descricao", GetType(String)), ("fantasia", GetType(String)), ("grupo", GetType(String)), ("idloja", GetType(Long)),
                ("nome_operador", GetType(String)), ("nome_vendedor", GetType(String)), ("numero_orcamento", GetType(Long)), ("qtd", GetType(Decimal)),
                ("razao", GetType(String)), ("subgrupo", GetType(String)), ("subtotal", GetType(Decimal)), ("tipo_cliente", GetType(String)),
                ("tipo_produto", GetType(String)), ("total_produto", GetType(Decimal)), ("valor_unitario", GetType(Decimal)), ("und", GetType(String))}
            For Each coluna In colunas
                Me.Columns.Add(coluna.Item1, coluna.Item2)
            Next
            Me.Columns("id").AutoIncrement = True
            Me.PrimaryKey = New Global.System.Data.DataColumn() {Me.Columns("id")}
        End Sub
    End Class
End Class
