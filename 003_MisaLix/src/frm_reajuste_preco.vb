Imports DevExpress.XtraEditors

''' <summary>
''' Reajuste dos preços de venda (cls_reajuste_preco): de todos os produtos ou de um grupo/subgrupo, em % ou em valor.
''' A lista mostra os reajustes feitos; Excluir desfaz o reajuste da linha.
''' </summary>
Public Class frm_reajuste_preco
    Inherits frm_cadastro_simples
    Friend txtNumero As TextEdit = Campo(Of TextEdit)("Nº Reajuste", "Nº Reajuste", 80)
    Friend cboGrupo As ComboBoxEdit = Campo(Of ComboBoxEdit)("Grupo", "Grupo", 180)
    Friend cboSubGrupo As ComboBoxEdit = Campo(Of ComboBoxEdit)("SubGrupo", "SubGrupo", 180)
    Friend cboOpcao As ComboBoxEdit = Campo(Of ComboBoxEdit)("Opção", "Opção", 60)
    Friend txtValor As TextEdit = Campo(Of TextEdit)("Valor", "Valor", 90)
    Private reajuste As New cls_reajuste_preco

    Public Sub New()
        Text = "Reajuste de Preço" : Name = "frm_reajuste_preco"
        txtNumero.Properties.ReadOnly = True
        cboOpcao.Properties.Items.AddRange(New String() {"%", "R$"})
    End Sub

    Protected Overrides Function CarregaLista() As DataTable
        cboGrupo.Properties.Items.Clear() : cboSubGrupo.Properties.Items.Clear()
        For Each linha As DataRow In ConsultaMysqlParametros("select grupo,subgrupo from gw_grupo where excluido=0 and idloja=@p0 order by grupo,subgrupo", Idloja).Rows
            If Not cboGrupo.Properties.Items.Contains(linha("grupo")) Then cboGrupo.Properties.Items.Add(linha("grupo"))
            cboSubGrupo.Properties.Items.Add(linha("subgrupo"))
        Next
        Return reajuste.CarregaListaHistorico()
    End Function

    Protected Overrides Sub GravaRegistro(ByVal multiEmpresa As Boolean)
        If cboOpcao.Text = "" Then Throw New Exception("Necessário informar a opção do reajuste (% ou R$),operação cancelada!")
        If Not IsNumeric(txtValor.Text) OrElse CDbl(txtValor.Text) = 0 Then Throw New Exception("Necessário informar o valor do reajuste,operação cancelada!")
        reajuste.IdLojaCadastro = Idloja
        reajuste.Grupo = cboGrupo.Text
        reajuste.SubGrupo = cboSubGrupo.Text
        reajuste.OpcaoReajuste = cboOpcao.Text
        reajuste.ValorInformado = txtValor.Text
        reajuste.NumeroReajuste = reajuste.GeraNumeroReajute()
        reajuste.ReajustePreco()
        txtNumero.Text = reajuste.NumeroReajuste
    End Sub

    Protected Overrides Sub ExcluiRegistro()
        If Not IsNumeric(txtNumero.Text) Then Exit Sub
        reajuste.IdLojaCadastro = Idloja
        reajuste.NumeroReajuste = txtNumero.Text
        reajuste.DesfazerRajuste()
    End Sub
End Class
