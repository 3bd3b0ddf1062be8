' Writes the due-day value held in this instance into the matching gw_orcamento rows for the
' current store and number.
Imports MisaLix.MdlFuncoesGerais
Imports MySql.Data.MySqlClient
Imports GwDllEstoque
Imports Newtonsoft.Json
Imports Boleto.Net

Partial Public Class cls_orcamento

#Region "PROPRIEDADES"
#End Region


#Region "METODOS"

    Public Sub GravaDadosPadraoGw()
        Try
            ' Nothing becomes an empty string; only rows with excluido=0 and servico_softwaregw=1
            ' change.
            RealizaConecaoMysqlDataTable("update gw_orcamento set dia_vencimento_gw='" & MySqlHelper.EscapeString(If(_diaVencimentoManutencaoGw, "")) & "' where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_orcamento='" & _numeroOrcamento & "' and servico_softwaregw=1")
        Catch ex As Exception
            Throw New Exception(ex.Message)
        End Try
    End Sub

#End Region

End Class
