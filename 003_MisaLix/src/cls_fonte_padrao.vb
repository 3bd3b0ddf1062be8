''' <summary>
''' The grid fonts of one screen (ConfiguracaoSistema.DadosGridFonte.SetorGrid) of the store, each as
''' "name|size|colour|style", kept in gw_configuracao_fonte.
''' </summary>
Public Class cls_fonte_padrao
    Public Property FonteLinha As String = ""
    Public Property FontePainelCabecalho As String = ""
    Public Property FonteGrupoLinha As String = ""
    Public Property FonteGrupoRodape As String = ""
    Public Property FontePainelRodape As String = ""

    Private Function Executa(ByVal sql As String, ByVal ParamArray valores() As Object) As DataTable
        Dim todos As New List(Of Object) From {mdllicenca.Idloja, Convert.ToString(ConfiguracaoSistema.DadosGridFonte.ObterNomeSetorGrid())}
        todos.AddRange(valores)
        Return ConsultaMysqlParametros(sql, todos.ToArray)
    End Function

    Public Sub CarregaInformacaoForm()
        Dim tabela As DataTable = Executa("select * from gw_configuracao_fonte where idloja=@p0 and setor=@p1")
        If tabela.Rows.Count = 0 Then Exit Sub
        FonteLinha = tabela.Rows(0)("fonte_linha").ToString
        FontePainelCabecalho = tabela.Rows(0)("fonte_painel_cabecalho").ToString
        FonteGrupoLinha = tabela.Rows(0)("fonte_grupo_linha").ToString
        FonteGrupoRodape = tabela.Rows(0)("fonte_grupo_rodape").ToString
        FontePainelRodape = tabela.Rows(0)("fonte_painel_rodape").ToString
    End Sub

    Public Sub GravaFont()
        ExcluiFonte()
        Executa("insert into gw_configuracao_fonte (idloja,setor,fonte_linha,fonte_painel_cabecalho,fonte_grupo_linha,fonte_grupo_rodape,fonte_painel_rodape) values (@p0,@p1,@p2,@p3,@p4,@p5,@p6)",
                FonteLinha, FontePainelCabecalho, FonteGrupoLinha, FonteGrupoRodape, FontePainelRodape)
    End Sub

    Public Sub ExcluiFonte()
        Executa("delete from gw_configuracao_fonte where idloja=@p0 and setor=@p1")
        FonteLinha = "" : FontePainelCabecalho = "" : FonteGrupoLinha = "" : FonteGrupoRodape = "" : FontePainelRodape = ""
    End Sub
End Class
