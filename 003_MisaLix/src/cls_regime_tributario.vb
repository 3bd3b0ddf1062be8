''' <summary>
''' Regime tributário da empresa (gw_regime_tributario, um por loja), lido pela NF-e e pelo gerenciador fiscal.
''' </summary>
Public Class cls_regime_tributario
    Public Property idLojaCadastro As String = Idloja
    Public Property CodigoRegimeTributario As String
    Public Property DescricaoRegimeTributario As String

    Public Sub CarregoCombo(ByVal combo As DevExpress.XtraEditors.ComboBoxEdit)
        combo.Properties.Items.Clear()
        combo.Properties.Items.AddRange(New String() {"SIMPLES NACIONAL", "REGIME NORMAL"})
    End Sub

    Public Function CarregaRegimeTributario() As Boolean
        Dim tabela As DataTable = ConsultaMysqlParametros("select id,regime_tributario from gw_regime_tributario where excluido=0 and idloja=@p0 order by id desc limit 1", idLojaCadastro)
        If tabela.Rows.Count = 0 Then Return False
        CodigoRegimeTributario = tabela.Rows(0)("id").ToString
        DescricaoRegimeTributario = tabela.Rows(0)("regime_tributario").ToString
        Return True
    End Function

    Public Function Gravar() As String
        If Not IsNumeric(CodigoRegimeTributario) Then
            Dim atual As DataTable = ConsultaMysqlParametros("select id from gw_regime_tributario where excluido=0 and idloja=@p0 order by id desc limit 1", idLojaCadastro)
            CodigoRegimeTributario = If(atual.Rows.Count > 0, atual.Rows(0)("id").ToString,
                NovoRegistro("gw_regime_tributario", idLojaCadastro))
        End If
        ConsultaMysqlParametros("update gw_regime_tributario set regime_tributario=@p1 where id=@p0", CodigoRegimeTributario, DescricaoRegimeTributario)
        Return CodigoRegimeTributario
    End Function
End Class
