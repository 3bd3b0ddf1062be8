Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' Cadastro do arquivo digital (gw_arquivo_digital): arquivos (tipo 0), suas gavetas (tipo 1) e as pastas das gavetas
''' (tipo 2), cada linha com os nomes do arquivo, gaveta e pasta a que pertence; gavetas e pastas guardam os perfis
''' que as veem ("PERFIL1|PERFIL2"). Os documentos ficam em gw_arquivo_digital_documento.
''' </summary>
Public Class cls_cadastro_arquivo_digital
    Public Property idlojaArquivoDigital As String
    Public Property idArquivoDigital As Double
    Public Property nomearquivo As String = ""
    Public Property descricaoarquivoArquivoDigital As String = ""
    Public Property idlojaArquivoDigitalGaveta As String
    Public Property idArquivoDigitalGaveta As Double
    Public Property numerocaixaArquivoDigitalGaveta As String
    Public Property nomearquivoArquivoDigital As String = ""
    Public Property nomegaveta As String = ""
    Public Property idlojaArquivoDigitalPasta As String
    Public Property idArquivoDigitalPasta As Double
    Public Property numerocaixaArquivoDigitalPasta As String
    Public Property nomearquivoArquivoDigitalPasta As String = ""
    Public Property nomegavetaArquivoDigitalPasta As String = ""
    Public Property nomepastaArquivoDigitalPasta As String = ""
    Public Property Permissoes As GridView
    Public Property UtilitariosBarra As cls_utilitarios

    Private Function Loja() As String
        Return If(idlojaArquivoDigital, If(idlojaArquivoDigitalGaveta, If(idlojaArquivoDigitalPasta, Idloja)))
    End Function
    Private Function ArquivoDaGaveta() As String
        Return If(nomearquivoArquivoDigital <> "", nomearquivoArquivoDigital, nomearquivo)
    End Function
    Private Function ArquivoDaPasta() As String
        Return If(nomearquivoArquivoDigitalPasta <> "", nomearquivoArquivoDigitalPasta, nomearquivo)
    End Function
    Private Function GavetaDaPasta() As String
        Return If(nomegavetaArquivoDigitalPasta <> "", nomegavetaArquivoDigitalPasta, nomegaveta)
    End Function

    Private Function Codigo(ByVal tipo As Integer, ByVal arquivo As String, ByVal gaveta As String, ByVal pasta As String, Optional ByVal outroQue As Double = 0) As Double
        Dim tabela As DataTable = ConsultaMysqlParametros("select id from gw_arquivo_digital where excluido=0 and idloja=@p0 and tipo=@p1 and arquivo=@p2 and gaveta=@p3 and pasta=@p4 and id<>@p5", Loja(), tipo, arquivo, gaveta, pasta, outroQue)
        Return If(tabela.Rows.Count > 0, CDbl(tabela.Rows(0)("id")), 0)
    End Function

    Public Function VerificaExisteArquivo() As Boolean
        Return Codigo(0, nomearquivo, "", "", idArquivoDigital) > 0
    End Function
    Public Function VerificaExisteGaveta() As Boolean
        Return Codigo(1, ArquivoDaGaveta(), nomegaveta, "", idArquivoDigitalGaveta) > 0
    End Function
    Public Function VerificaExistePasta() As Boolean
        Return Codigo(2, ArquivoDaPasta(), GavetaDaPasta(), nomepastaArquivoDigitalPasta, idArquivoDigitalPasta) > 0
    End Function
    Public Sub CarregaCodigoArquivo()
        idArquivoDigital = Codigo(0, nomearquivo, "", "")
    End Sub
    Public Sub CarregaCodigoGaveta()
        idArquivoDigitalGaveta = Codigo(1, ArquivoDaGaveta(), nomegaveta, "")
    End Sub
    Public Sub CarregaCodigoPasta()
        idArquivoDigitalPasta = Codigo(2, ArquivoDaPasta(), GavetaDaPasta(), nomepastaArquivoDigitalPasta)
    End Sub

    Private Sub CarregaCombo(ByVal combo As DevExpress.XtraEditors.ComboBoxEdit, ByVal campo As String, ByVal tipo As Integer, ByVal arquivo As String, ByVal gaveta As String)
        combo.Properties.Items.Clear()
        For Each linha As DataRow In ConsultaMysqlParametros("select " & campo & " from gw_arquivo_digital where excluido=0 and idloja=@p0 and tipo=@p1 and (@p1=0 or arquivo=@p2) and (@p1<2 or gaveta=@p3) order by " & campo, Loja(), tipo, arquivo, gaveta).Rows
            combo.Properties.Items.Add(linha(0))
        Next
    End Sub
    Public Sub CarregarComboArquivo(ByVal combo As DevExpress.XtraEditors.ComboBoxEdit)
        CarregaCombo(combo, "arquivo", 0, "", "")
    End Sub
    Public Sub CarregarComboGaveta(ByVal combo As DevExpress.XtraEditors.ComboBoxEdit)
        CarregaCombo(combo, "gaveta", 1, ArquivoDaGaveta(), "")
    End Sub
    Public Sub CarregarComboPasta(ByVal combo As DevExpress.XtraEditors.ComboBoxEdit)
        CarregaCombo(combo, "pasta", 2, ArquivoDaPasta(), GavetaDaPasta())
    End Sub

    ''' <summary>Árvore arquivo > gaveta > pasta: idPrincipal é o id da linha, idFilho o id da linha acima (0 no arquivo).</summary>
    Public Function CarregaListaArquivosGavetas() As DataTable
        Dim tabela As New DataTable
        For Each coluna As String In {"idPrincipal", "idFilho", "Id"}
            tabela.Columns.Add(coluna, GetType(Double))
        Next
        tabela.Columns.Add("Arquivo", GetType(String))
        tabela.Columns.Add("Data", GetType(String))
        tabela.Columns.Add("Operador", GetType(String))
        Dim ids As New Dictionary(Of String, Double)
        For Each linha As DataRow In ConsultaMysqlParametros("select id,tipo,arquivo,gaveta,pasta,datahora,nome_operador from gw_arquivo_digital where excluido=0 and idloja=@p0 order by tipo,arquivo,gaveta,pasta", Loja()).Rows
            Dim chave As String = linha("arquivo") & "|" & linha("gaveta") & "|" & linha("pasta")
            Dim pai As String = If(CInt(linha("tipo")) = 2, linha("arquivo") & "|" & linha("gaveta") & "|", linha("arquivo") & "||")
            ids(chave) = CDbl(linha("id"))
            tabela.Rows.Add(linha("id"), If(CInt(linha("tipo")) = 0 OrElse Not ids.ContainsKey(pai), 0, ids(pai)), linha("id"),
                            Choose(CInt(linha("tipo")) + 1, linha("arquivo"), linha("gaveta"), linha("pasta")), linha("datahora").ToString, linha("nome_operador"))
        Next
        Return tabela
    End Function

    Public Function CarregaListaPerfil() As DataTable
        Dim tabela As New DataTable
        tabela.Columns.Add("Check", GetType(String))
        tabela.Columns.Add("Código", GetType(Double))
        tabela.Columns.Add("Perfil", GetType(String))
        For Each linha As DataRow In ConsultaMysqlParametros("select id,perfil from gw_perfil where idloja=@p0 order by perfil", Loja()).Rows
            tabela.Rows.Add("0", linha("id"), linha("perfil"))
        Next
        Return tabela
    End Function

    ''' <summary>Perfis da gaveta (gaveta=True) ou da pasta, separados por "|".</summary>
    Public Function CarregaPerfil(ByVal gaveta As Boolean) As String
        Dim tabela As DataTable = If(gaveta,
            ConsultaMysqlParametros("select perfis from gw_arquivo_digital where excluido=0 and idloja=@p0 and tipo=1 and arquivo=@p1 and gaveta=@p2", Loja(), ArquivoDaGaveta(), nomegaveta),
            ConsultaMysqlParametros("select perfis from gw_arquivo_digital where excluido=0 and idloja=@p0 and tipo=2 and arquivo=@p1 and gaveta=@p2 and pasta=@p3", Loja(), ArquivoDaPasta(), GavetaDaPasta(), nomepastaArquivoDigitalPasta))
        Return If(tabela.Rows.Count > 0, tabela.Rows(0)("perfis").ToString, Nothing)
    End Function

    Private Function PerfisMarcados() As String
        Dim perfis As New List(Of String)
        If Not IsNothing(Permissoes) Then
            For i As Integer = 0 To Permissoes.RowCount - 1
                If Permissoes.GetRowCellValue(i, "Check").ToString = "1" Then perfis.Add(Permissoes.GetRowCellValue(i, "Perfil").ToString)
            Next
        End If
        Return String.Join("|", perfis)
    End Function

    ''' <summary>Grava (ou renomeia) a linha do nível e leva o nome novo às linhas e documentos abaixo dela.</summary>
    Private Function GravaNivel(ByVal id As Double, ByVal tipo As Integer, ByVal arquivo As String, ByVal gaveta As String, ByVal pasta As String, ByVal caixa As String) As Double
        If id = 0 Then id = Codigo(tipo, arquivo, gaveta, pasta)
        If id = 0 Then
            ConsultaMysqlParametros("insert into gw_arquivo_digital (idloja,numero_caixa,tipo,arquivo,gaveta,pasta) values (@p0,@p1,@p2,@p3,@p4,@p5)", Loja(), Val(caixa), tipo, arquivo, gaveta, pasta)
            id = Codigo(tipo, arquivo, gaveta, pasta)
        Else
            Dim antigo As DataRow = ConsultaMysqlParametros("select arquivo,gaveta,pasta from gw_arquivo_digital where id=@p0", id).Rows(0)
            Dim campo As String = Choose(tipo + 1, "arquivo", "gaveta", "pasta")
            Dim novo As String = Choose(tipo + 1, arquivo, gaveta, pasta)
            For Each tabela As String In {"gw_arquivo_digital", "gw_arquivo_digital_documento"}
                ConsultaMysqlParametros("update " & tabela & " set " & campo & "=@p4 where idloja=@p0 and arquivo=@p1 and (@p5<1 or gaveta=@p2) and (@p5<2 or pasta=@p3)",
                                        Loja(), antigo("arquivo"), antigo("gaveta"), antigo("pasta"), novo, tipo)
            Next
        End If
        ConsultaMysqlParametros("update gw_arquivo_digital set datahora=now(),codigo_operador=@p1,nome_operador=@p2 where id=@p0", id, CodigoUsuarioAbertura, NomeUsuarioAbertura)
        Return id
    End Function

    Public Sub Grava()
        idArquivoDigital = GravaNivel(idArquivoDigital, 0, nomearquivo, "", "", numerocaixaArquivoDigitalGaveta)
        ConsultaMysqlParametros("update gw_arquivo_digital set descricao=@p1 where id=@p0", idArquivoDigital, descricaoarquivoArquivoDigital)
        If nomegaveta = "" Then Exit Sub
        idArquivoDigitalGaveta = GravaNivel(idArquivoDigitalGaveta, 1, nomearquivo, nomegaveta, "", numerocaixaArquivoDigitalGaveta)
        Dim ultimo As Double = idArquivoDigitalGaveta
        If nomepastaArquivoDigitalPasta <> "" Then
            idArquivoDigitalPasta = GravaNivel(idArquivoDigitalPasta, 2, nomearquivo, nomegaveta, nomepastaArquivoDigitalPasta, numerocaixaArquivoDigitalPasta)
            ultimo = idArquivoDigitalPasta
        End If
        If Not IsNothing(Permissoes) Then ConsultaMysqlParametros("update gw_arquivo_digital set perfis=@p1 where id=@p0", ultimo, PerfisMarcados())
    End Sub

    ''' <summary>True quando o nível (0 arquivo, 1 gaveta, 2 pasta) não tem pastas nem documentos abaixo dele.</summary>
    Public Function VerificaExclusao(ByVal nivel As Integer) As Boolean
        Dim gaveta As String = If(nivel = 2, GavetaDaPasta(), nomegaveta)
        Dim arquivo As String = If(nivel = 2, ArquivoDaPasta(), If(nivel = 1, ArquivoDaGaveta(), nomearquivo))
        Return ConsultaMysqlParametros("select id from gw_arquivo_digital where excluido=0 and idloja=@p0 and tipo>@p1 and arquivo=@p2 and (@p1<1 or gaveta=@p3) limit 1", Loja(), nivel, arquivo, gaveta).Rows.Count = 0 _
           And ConsultaMysqlParametros("select id from gw_arquivo_digital_documento where excluido=0 and idloja=@p0 and arquivo=@p1 and (@p4<1 or gaveta=@p2) and (@p4<2 or pasta=@p3) limit 1", Loja(), arquivo, gaveta, nomepastaArquivoDigitalPasta, nivel).Rows.Count = 0
    End Function

    ''' <summary>Exclui o nível (0 arquivo, 1 gaveta, 2 pasta) com o que está abaixo dele.</summary>
    Public Sub excluir(ByVal nivel As Integer)
        Dim gaveta As String = If(nivel = 2, GavetaDaPasta(), nomegaveta)
        Dim arquivo As String = If(nivel = 2, ArquivoDaPasta(), If(nivel = 1, ArquivoDaGaveta(), nomearquivo))
        ConsultaMysqlParametros("update gw_arquivo_digital set excluido=1,datahora=now(),codigo_operador=@p5,nome_operador=@p6 where excluido=0 and idloja=@p0 and tipo>=@p1 and arquivo=@p2 and (@p1<1 or gaveta=@p3) and (@p1<2 or pasta=@p4)",
                                Loja(), nivel, arquivo, gaveta, nomepastaArquivoDigitalPasta, CodigoUsuarioAbertura, NomeUsuarioAbertura)
    End Sub

    Public Sub AlteraDescricaoArquivo()
        ConsultaMysqlParametros("update gw_arquivo_digital set descricao=@p2 where excluido=0 and idloja=@p0 and tipo=0 and arquivo=@p1", Loja(), nomearquivo, descricaoarquivoArquivoDigital)
    End Sub

    Public Function PesquisaDescricao() As String
        Dim tabela As DataTable = ConsultaMysqlParametros("select descricao from gw_arquivo_digital where excluido=0 and idloja=@p0 and tipo=0 and arquivo=@p1", Loja(), nomearquivo)
        Return If(tabela.Rows.Count > 0, tabela.Rows(0)("descricao").ToString, "")
    End Function

    Public Sub Imprimir(ByVal objeto As Object, ByVal nomeRelatorio As String, ByVal periodo As String, ByVal paisagem As Boolean, ByVal objetoExtra As Object,
                        ByVal alterarMargens As Boolean, ByVal margemSuperior As Integer, ByVal margemRodape As Integer, ByVal margemEsquerda As Integer, ByVal margemDireita As Integer)
        FormataImpressaoRelatorio(objeto, nomeRelatorio, periodo, paisagem, "", Nothing, Nothing, objetoExtra, alterarMargens, margemSuperior, margemRodape, margemEsquerda, margemDireita)
    End Sub
End Class
