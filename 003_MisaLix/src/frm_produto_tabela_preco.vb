Imports DevExpress.XtraEditors

''' <summary>
''' Cadastro das tabelas de preço (gw_produto_tabela): o preço de venda com acréscimo ou desconto, em % ou em valor.
''' Um código posto em txtCodigo (pela consulta) carrega a tabela.
''' </summary>
Public Class frm_produto_tabela_preco
    Inherits frm_cadastro_simples
    Friend WithEvents txtCodigo As TextEdit = Campo(Of TextEdit)("Código", "Código", 70)
    Friend txtTitulo As TextEdit = Campo(Of TextEdit)("Título", "Título", 220)
    Friend cboAcrescimoDesconto As ComboBoxEdit = Campo(Of ComboBoxEdit)("Acréscimo/Desconto", "Acréscimo/Desconto", 120)
    Friend cboFator As ComboBoxEdit = Campo(Of ComboBoxEdit)("Fator", "Fator", 60)
    Friend txtValor As TextEdit = Campo(Of TextEdit)("Valor", "Valor", 90)

    Public Sub New()
        Text = "Tabela de Preço" : Name = "frm_produto_tabela_preco"
        cboAcrescimoDesconto.Properties.Items.AddRange(New String() {"ACRESCIMO", "DESCONTO"})
        cboFator.Properties.Items.AddRange(New String() {"%", "R$"})
    End Sub

    Protected Overrides Function CarregaLista() As DataTable
        Return ConsultaMysqlParametros("select id as `Código`,titulo as `Título`,acrescimo_desconto as `Acréscimo/Desconto`,fator as `Fator`,valor as `Valor`,datahora as `Data Atualização`,nome_operador as `Operador` from gw_produto_tabela where excluido=0 and idloja=@p0 order by titulo", Idloja)
    End Function

    Protected Overrides Sub GravaRegistro(ByVal multiEmpresa As Boolean)
        txtTitulo.Text = Trim(RemoveAcentos(UCase(txtTitulo.Text)))
        If txtTitulo.Text = "" Then Throw New Exception("Necessário informar o título da tabela,operação cancelada!")
        If cboAcrescimoDesconto.Text = "" Or cboFator.Text = "" Then Throw New Exception("Necessário informar o acréscimo/desconto e o fator,operação cancelada!")
        If Not IsNumeric(txtValor.Text) OrElse CDbl(txtValor.Text) < 0 Then Throw New Exception("Valor inválido,operação cancelada!")
        Dim codigo As Double = If(multiEmpresa, 0, Val(txtCodigo.Text))
        If ConsultaMysqlParametros("select id from gw_produto_tabela where excluido=0 and idloja=@p0 and titulo=@p1 and id<>@p2", Idloja, txtTitulo.Text, codigo).Rows.Count > 0 Then
            Throw New Exception("Tabela de preço já cadastrada,operação cancelada!")
        End If
        If codigo = 0 Then codigo = NovoRegistro("gw_produto_tabela", Idloja)
        ConsultaMysqlParametros("update gw_produto_tabela set titulo=@p1,acrescimo_desconto=@p2,fator=@p3,valor=@p4,numero_tabela=id,datahora=now(),codigo_operador=@p5,nome_operador=@p6 where id=@p0",
                                codigo, txtTitulo.Text, cboAcrescimoDesconto.Text, cboFator.Text, CDbl(txtValor.Text), CodigoUsuarioAbertura, NomeUsuarioAbertura)
    End Sub

    Protected Overrides Sub ExcluiRegistro()
        If ConsultaMysqlParametros("select id from gw_produto_tabela_vinculada where excluido=0 and idloja=@p0 and nome_tabela=@p1 limit 1", Idloja, txtTitulo.Text).Rows.Count > 0 Then
            Throw New Exception("Tabela de preço vinculada a produtos,operação cancelada!")
        End If
        ConsultaMysqlParametros("update gw_produto_tabela set excluido=1,datahora=now(),codigo_operador=@p1,nome_operador=@p2 where id=@p0", txtCodigo.Text, CodigoUsuarioAbertura, NomeUsuarioAbertura)
    End Sub

    Private Sub txtCodigo_EditValueChanged(sender As Object, e As EventArgs) Handles txtCodigo.EditValueChanged
        If Not IsNumeric(txtCodigo.Text) Then Exit Sub
        Dim tabela As DataTable = ConsultaMysqlParametros("select titulo,acrescimo_desconto,fator,valor from gw_produto_tabela where excluido=0 and id=@p0", txtCodigo.Text)
        If tabela.Rows.Count = 0 Then Exit Sub
        txtTitulo.Text = tabela.Rows(0)("titulo").ToString
        cboAcrescimoDesconto.Text = tabela.Rows(0)("acrescimo_desconto").ToString
        cboFator.Text = tabela.Rows(0)("fator").ToString
        txtValor.Text = tabela.Rows(0)("valor").ToString
    End Sub
End Class
