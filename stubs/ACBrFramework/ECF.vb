' Stands in for ACBrFramework's fiscal printer (ECF): a virtual printer that keeps its counters, day totals, last receipt and programmed forms in ECF_estado.ini and prints to ECF_impressao.txt beside the exe.
Imports System.Globalization
Imports System.IO
Imports System.Text.RegularExpressions

Namespace ACBrFramework.ECF

    Public Enum ModeloECF
        Epson
        Bematech
        EscECF
        Sweda
        Daruma
        Urano
        FiscNET
        Schalter
        Mecaf
        SwedaSTX
    End Enum

    Public Enum EstadoECF
        NaoInicializada
        Desconhecido
        Livre
        Venda
        Pagamento
        Relatorio
        Bloqueada
        RequerZ
        RequerX
        NaoFiscal
    End Enum

    Public Class ChangeEstadoEventArgs
        Inherits EventArgs
        Public Sub New(atual As EstadoECF)
            EstadoAtual = atual
        End Sub
        Public ReadOnly Property EstadoAtual As EstadoECF
    End Class

    Public Class FormaPagamento
        Public Property Indice As String
        Public Property Descricao As String
    End Class

    Public Class RelatorioGerencial
        Public Property Indice As Integer
        Public Property Descricao As String
    End Class

    Public Class ConfigBarras
        Public Property LarguraLinha As Integer
        Public Property MostrarCodigo As Boolean
    End Class

    Public Class ACBrECF
        Inherits System.ComponentModel.Component

        Public Event OnChangeEstado As EventHandler(Of ChangeEstadoEventArgs)
        Public Event OnMsgPoucoPapel As EventHandler
        Public Event OnErrorSemPapel As EventHandler

        ' Settings the forms' designers and the modules set; the virtual printer keeps them.
        Public Property AAC As Object
        Public Property EAD As Object
        Public Property RFD As Object
        Public Property AguardaImpressao As Boolean
        Public Property ArqLOG As String = ""
        Public Property ArredondaItemMFD As Boolean
        Public Property ArredondaPorQtd As Boolean
        Public Property ComandoLog As String = ""
        Public Property ControlePorta As Boolean
        Public Property DecimaisPreco As Integer = 3
        Public Property DecimaisQtd As Integer = 3
        Public Property DescricaoGrande As Boolean
        Public Property GavetaSinalInvertido As Boolean
        Public Property IgnorarTagsFormatacao As Boolean
        Public Property IntervaloAposComando As Integer
        Public Property LinhasEntreCupons As Integer
        Public Property MaxLinhasBuffer As Integer
        Public Property MemoParams As String()
        Public Property Modelo As ModeloECF
        Public Property Operador As String = ""
        Public Property PaginaDeCodigo As UInteger
        Public Property PausaRelatorio As Integer
        Public Property QuebraLinhaRodape As Boolean
        Public Property Retentar As Boolean
        Public ReadOnly Property Device As New ACBrDevice
        Public ReadOnly Property ConfigBarras As New ConfigBarras
        Public ReadOnly Property Ativo As Boolean
        Public ReadOnly Property PoucoPapel As Boolean = False
        Public ReadOnly Property Colunas As Integer = 48

        Private Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
        Private dados As Dictionary(Of String, String)
        Private situacao As EstadoECF = EstadoECF.Livre
        ' Open receipt: gross items, discounts, surcharges and payments (form index, value).
        Private itens As New List(Of Decimal)
        Private desconto, acrescimo, pago As Decimal
        Private pagamentos As New List(Of KeyValuePair(Of String, Decimal))
        Private legendaInmetro As Boolean
        ' Liquid total of the last closed receipt while it can still be cancelled, else -1; kept with the state, as the
        ' printer keeps its last document through a restart.
        Private Property ultimoCupom As Decimal
            Get
                Return If(Valor("UltimoCupom") = "", -1, Num("UltimoCupom"))
            End Get
            Set(v As Decimal)
                Dado("UltimoCupom") = v.ToString(Inv)
                Grava()
            End Set
        End Property

#Region "Estado guardado"
        Private ReadOnly Property Dado As Dictionary(Of String, String)
            Get
                If dados Is Nothing Then
                    dados = New Dictionary(Of String, String)
                    Dim arq = AoLadoDoExe("ECF_estado.ini")
                    If File.Exists(arq) Then
                        For Each l In File.ReadAllLines(arq)
                            Dim p = l.IndexOf("="c)
                            If p > 0 Then dados(l.Substring(0, p)) = l.Substring(p + 1)
                        Next
                    End If
                    If Not dados.ContainsKey("NumSerie") Then dados("NumSerie") = "VIRTUAL0000000000001"
                End If
                Return dados
            End Get
        End Property

        Private Function Valor(chave As String) As String
            Dim v As String = Nothing
            Return If(Dado.TryGetValue(chave, v), v, "")
        End Function

        Private Function Num(chave As String) As Decimal
            Dim v As Decimal
            Decimal.TryParse(Valor(chave), NumberStyles.Any, Inv, v)
            Return v
        End Function

        Private Sub Soma(chave As String, v As Decimal)
            Dado(chave) = (Num(chave) + v).ToString(Inv)
        End Sub

        Private Sub Grava()
            File.WriteAllLines(AoLadoDoExe("ECF_estado.ini"), Dado.Select(Function(p) p.Key & "=" & p.Value))
        End Sub

        Private Shared ReadOnly Property Hoje As String
            Get
                Return Date.Today.ToString("yyyy-MM-dd")
            End Get
        End Property
#End Region

#Region "Estado e identificação"
        Public ReadOnly Property Estado As EstadoECF
            Get
                If Not Ativo Then Return EstadoECF.NaoInicializada
                If situacao <> EstadoECF.Livre Then Return situacao
                If Valor("DataBloqueio") = Hoje Then Return EstadoECF.Bloqueada
                If Valor("DataMovimento") <> "" AndAlso Valor("DataMovimento") <> Hoje Then Return EstadoECF.RequerZ
                Return EstadoECF.Livre
            End Get
        End Property

        Private Sub Muda(novo As EstadoECF)
            situacao = novo
            RaiseEvent OnChangeEstado(Me, New ChangeEstadoEventArgs(Estado))
        End Sub

        Private Sub Exigir(ParamArray estados As EstadoECF())
            If Not Ativo Then Throw New InvalidOperationException("ECF não está ativo")
            If Not estados.Contains(Estado) Then Throw New InvalidOperationException("Comando não permitido com o ECF no estado " & Estado.ToString())
        End Sub

        Public Sub Ativar()
            _Ativo = True
            Muda(situacao)
        End Sub

        Public Sub Desativar()
            _Ativo = False
        End Sub

        Public ReadOnly Property ModeloStr As String
            Get
                Return Modelo.ToString()
            End Get
        End Property

        Public ReadOnly Property NumSerie As String
            Get
                Return Valor("NumSerie")
            End Get
        End Property

        Public ReadOnly Property NumECF As String
            Get
                Return "001"
            End Get
        End Property

        Public ReadOnly Property NumCOO As String
            Get
                Return Num("COO").ToString("000000")
            End Get
        End Property

        Public ReadOnly Property NumCCF As String
            Get
                Return Num("CCF").ToString("000000")
            End Get
        End Property

        Public ReadOnly Property DataHora As Date
            Get
                Return Now
            End Get
        End Property

        Public Sub CorrigeEstadoErro(reducaoZ As Boolean)
            Select Case Estado
                Case EstadoECF.Venda, EstadoECF.Pagamento : CancelaCupom()
                Case EstadoECF.Relatorio : FechaRelatorio()
                Case EstadoECF.NaoFiscal : CancelaNaoFiscal()
                Case EstadoECF.RequerX : LeituraX()
                Case EstadoECF.RequerZ : If reducaoZ Then Me.ReducaoZ()
            End Select
        End Sub
#End Region

#Region "Impressão"
        Private ReadOnly Property ArquivoImpressao As String
            Get
                Return AoLadoDoExe("ECF_impressao.txt")
            End Get
        End Property

        Private Sub Imprime(ParamArray linhas As String())
            Dim texto = linhas.SelectMany(Function(l) Regex.Replace(If(l, ""), "</?\w{1,3}>", "").Split({vbCrLf, vbLf}, StringSplitOptions.None))
            File.AppendAllLines(ArquivoImpressao, texto)
        End Sub

        ''' <summary>Each document takes the next COO and starts with a header line that the tape mirrors read back.</summary>
        Private Sub AbreDocumento(titulo As String)
            Soma("COO", 1)
            If Valor("DataMovimento") = "" Then Dado("DataMovimento") = Hoje
            Imprime(New String("-"c, Colunas), "COO:" & NumCOO & " " & Now.ToString("dd/MM/yyyy HH:mm:ss", Inv) & " " & titulo)
            Grava()
        End Sub

        Private Shared Function Moeda(v As Decimal) As String
            Return v.ToString("N2", CultureInfo.GetCultureInfo("pt-BR"))
        End Function

        Public Sub AbreGaveta()
            Exigir(EstadoECF.Livre, EstadoECF.Venda, EstadoECF.Pagamento, EstadoECF.Relatorio, EstadoECF.Bloqueada, EstadoECF.RequerZ, EstadoECF.RequerX)
            Imprime("[gaveta aberta]")
        End Sub

        Public Sub CortaPapel(parcial As Boolean)
            Imprime("[corte]")
        End Sub
#End Region

#Region "Cupom fiscal"
        Public Sub AbreCupom(cpfCnpj As String, nome As String, endereco As String, modoPreVenda As Boolean)
            Exigir(EstadoECF.Livre)
            Soma("CCF", 1)
            AbreDocumento("CUPOM FISCAL CCF:" & NumCCF)
            If cpfCnpj <> "" Then Imprime("CPF/CNPJ consumidor: " & cpfCnpj)
            If nome <> "" Then Imprime("Nome: " & nome)
            If endereco <> "" Then Imprime("Endereço: " & endereco)
            itens.Clear() : pagamentos.Clear()
            desconto = 0 : acrescimo = 0 : pago = 0 : ultimoCupom = -1
            Muda(EstadoECF.Venda)
        End Sub

        Public Sub LegendaInmetroProximoItem()
            legendaInmetro = True
        End Sub

        Public Sub MudaArredondamento(arredonda As Boolean)
            ArredondaItemMFD = arredonda
        End Sub

        Public Sub VendeItem(codigo As String, descricao As String, aliquota As String, qtd As Decimal, valorUnitario As Decimal, valorDesconto As Decimal, unidade As String, tipoDesconto As String, descontoAcrescimo As String, codDepartamento As Integer)
            Exigir(EstadoECF.Venda)
            Dim total = If(ArredondaItemMFD, Math.Round(qtd * valorUnitario, 2), Math.Truncate(qtd * valorUnitario * 100) / 100)
            itens.Add(total)
            Imprime((itens.Count).ToString("000") & " " & codigo & " " & descricao,
                    qtd.ToString("0.###", Inv) & " " & unidade & " x " & Moeda(valorUnitario) & " " & aliquota & " " & Moeda(total))
            If legendaInmetro Then Imprime("(Legenda Inmetro)") : legendaInmetro = False
            If valorDesconto > 0 Then DescontoAcrescimoItemAnterior(valorDesconto, descontoAcrescimo, tipoDesconto, itens.Count)
        End Sub

        ''' <summary>Item numbers start at 1; any other number takes the last item.</summary>
        Public Sub DescontoAcrescimoItemAnterior(valorDescontoAcrescimo As Decimal, descontoAcrescimo As String, tipoDescontoAcrescimo As String, numItem As Integer)
            Exigir(EstadoECF.Venda)
            If itens.Count = 0 Then Throw New InvalidOperationException("Nenhum item vendido")
            Dim i = If(numItem > 0 AndAlso numItem <= itens.Count, numItem - 1, itens.Count - 1)
            Dim v = If(tipoDescontoAcrescimo = "%", Math.Round(itens(i) * valorDescontoAcrescimo / 100, 2), valorDescontoAcrescimo)
            If UCase(descontoAcrescimo) = "A" Then
                acrescimo += v : Imprime("Acréscimo item " & (i + 1).ToString("000") & " " & Moeda(v))
            Else
                desconto += v : Imprime("Desconto item " & (i + 1).ToString("000") & " -" & Moeda(v))
            End If
        End Sub

        Private ReadOnly Property TotalCupom As Decimal
            Get
                Return itens.Sum() - desconto + acrescimo
            End Get
        End Property

        ''' <summary>A negative value is a discount on the subtotal, a positive one a surcharge.</summary>
        Public Sub SubtotalizaCupom(descontoAcrescimo As Decimal, mensagemRodape As String)
            Exigir(EstadoECF.Venda)
            If descontoAcrescimo < 0 Then desconto -= descontoAcrescimo Else acrescimo += descontoAcrescimo
            Imprime("SUBTOTAL R$ " & Moeda(itens.Sum()))
            If descontoAcrescimo <> 0 Then Imprime(If(descontoAcrescimo < 0, "Desconto", "Acréscimo") & " R$ " & Moeda(Math.Abs(descontoAcrescimo)))
            Imprime("TOTAL R$ " & Moeda(TotalCupom))
            If mensagemRodape <> "" Then Imprime(mensagemRodape)
            Muda(EstadoECF.Pagamento)
        End Sub

        Public Sub EfetuaPagamento(codFormaPagto As String, valor As Decimal, observacao As String, imprimeVinculado As Boolean)
            Exigir(EstadoECF.Venda, EstadoECF.Pagamento)
            If situacao = EstadoECF.Venda Then SubtotalizaCupom(0, "")
            Dim fpg = FormasPagamento.FirstOrDefault(Function(f) Val(f.Indice) = Val(codFormaPagto))
            If fpg Is Nothing Then Throw New InvalidOperationException("Forma de pagamento " & codFormaPagto & " não programada")
            pago += valor
            pagamentos.Add(New KeyValuePair(Of String, Decimal)(fpg.Indice, valor))
            Imprime(fpg.Descricao & " " & Moeda(valor))
            If observacao <> "" Then Imprime(observacao)
        End Sub

        Public Sub FechaCupom(observacao As String)
            Exigir(EstadoECF.Pagamento)
            Dim total = TotalCupom
            If pago < total Then Throw New InvalidOperationException("Pagamento insuficiente: faltam R$ " & Moeda(total - pago))
            If pago > total Then Imprime("TROCO R$ " & Moeda(pago - total))
            If observacao <> "" Then Imprime(observacao)
            For Each p In pagamentos
                Soma("TFPG" & p.Key, p.Value)
            Next
            ' Change leaves the drawer in cash.
            Dim dinheiro = FormasPagamento.FirstOrDefault(Function(f) pagamentos.Any(Function(p) p.Key = f.Indice) AndAlso f.Descricao.StartsWith("Dinheiro", StringComparison.OrdinalIgnoreCase))
            If pagamentos.Count > 0 Then Soma("TFPG" & If(dinheiro Is Nothing, pagamentos.Last().Key, dinheiro.Indice), total - pago)
            SomaDia(total)
            ultimoCupom = total
            Muda(EstadoECF.Livre)
        End Sub

        Private Sub SomaDia(total As Decimal)
            Soma("VendaBruta", itens.Sum())
            Soma("Desconto", desconto)
            Soma("Acrescimo", acrescimo)
            Soma("GT", total)
            Grava()
        End Sub

        ''' <summary>Cancels the open receipt, or the last closed one while no document followed it.</summary>
        Public Sub CancelaCupom()
            Exigir(EstadoECF.Livre, EstadoECF.Venda, EstadoECF.Pagamento, EstadoECF.RequerZ)
            Dim total As Decimal
            If situacao = EstadoECF.Livre Then
                If ultimoCupom < 0 Then Throw New InvalidOperationException("Último documento não é um cupom fiscal")
                total = ultimoCupom
                AbreDocumento("CANCELAMENTO DE CUPOM FISCAL COO:" & NumCOO)
            Else
                total = TotalCupom
                SomaDia(total)
                Imprime("*** CUPOM CANCELADO ***")
            End If
            Imprime("Valor cancelado R$ " & Moeda(total))
            Soma("Cancelado", total)
            Grava()
            ultimoCupom = -1
            Muda(EstadoECF.Livre)
        End Sub

        Public Sub CancelaNaoFiscal()
            Exigir(EstadoECF.NaoFiscal)
            Muda(EstadoECF.Livre)
        End Sub

        Public Sub FechaNaoFiscal(observacao As String, indiceBMP As Integer)
            Exigir(EstadoECF.NaoFiscal)
            Muda(EstadoECF.Livre)
        End Sub
#End Region

#Region "Formas de pagamento e relatórios gerenciais"
        Private ReadOnly Property FormasPagamento As FormaPagamento()
            Get
                Return Dado.Where(Function(p) p.Key.StartsWith("FPG")).Select(Function(p) New FormaPagamento With {.Indice = p.Key.Substring(3), .Descricao = p.Value}).ToArray()
            End Get
        End Property

        Public Function AchaFPGDescricao(descricao As String, Optional buscaExata As Boolean = False, Optional ignorarCase As Boolean = True) As FormaPagamento
            Dim cmp = If(ignorarCase, StringComparison.OrdinalIgnoreCase, StringComparison.Ordinal)
            Return FormasPagamento.FirstOrDefault(Function(f) If(buscaExata, String.Equals(f.Descricao, descricao, cmp), f.Descricao.StartsWith(descricao, cmp)))
        End Function

        Public Sub ProgramaFormaPagamento(descricao As String, permiteVinculado As Boolean, posicao As String)
            Dim indice = If(posicao <> "", posicao, (FormasPagamento.Length + 1).ToString("00"))
            Dado("FPG" & indice) = descricao
            Grava()
        End Sub

        Public ReadOnly Property RelatoriosGerenciais As RelatorioGerencial()
            Get
                Return Dado.Where(Function(p) p.Key.StartsWith("RG")).Select(Function(p) New RelatorioGerencial With {.Indice = CInt(p.Key.Substring(2)), .Descricao = p.Value}).ToArray()
            End Get
        End Property

        Public Sub CarregaRelatoriosGerenciais()
        End Sub

        ''' <summary>A description already programmed is left as it is.</summary>
        Public Sub ProgramaRelatoriosGerenciais(descricao As String, Optional posicao As String = "")
            If RelatoriosGerenciais.Any(Function(r) r.Descricao = descricao) Then Return
            Dim indice = If(posicao <> "", posicao, (RelatoriosGerenciais.Length + 1).ToString("00"))
            Dado("RG" & indice) = descricao
            Grava()
        End Sub

        ''' <summary>Index 0 is the printer's general report.</summary>
        Public Sub AbreRelatorioGerencial(indice As Integer)
            Exigir(EstadoECF.Livre)
            Dim rg = RelatoriosGerenciais.FirstOrDefault(Function(r) r.Indice = indice)
            If indice <> 0 AndAlso rg Is Nothing Then Throw New InvalidOperationException("Relatório gerencial " & indice & " não programado")
            AbreDocumento("RELATÓRIO GERENCIAL " & If(rg Is Nothing, "GERAL", rg.Descricao))
            ultimoCupom = -1
            Muda(EstadoECF.Relatorio)
        End Sub

        Public Sub LinhaRelatorioGerencial(linha As String, Optional indiceBMP As Integer = 0)
            Exigir(EstadoECF.Relatorio)
            Imprime(linha)
        End Sub

        Public Sub LinhaRelatorioGerencial(linhas As String(), Optional indiceBMP As Integer = 0)
            Exigir(EstadoECF.Relatorio)
            Imprime(linhas)
        End Sub

        Public Sub LinhaCupomVinculado(linhas As String())
            Exigir(EstadoECF.Relatorio)
            Imprime(linhas)
        End Sub

        Public Sub FechaRelatorio()
            Exigir(EstadoECF.Relatorio)
            Muda(EstadoECF.Livre)
        End Sub

        Public Sub Suprimento(valor As Decimal, observacao As String, Optional descricaoCNF As String = "SUPRIMENTO", Optional descricaoFPG As String = "DINHEIRO", Optional indiceBMP As Integer = 0)
            NaoFiscal("Suprimento", valor, observacao, descricaoCNF, descricaoFPG)
        End Sub

        ''' <summary>Cash taken out of the drawer: a non-fiscal receipt, summed apart from the supplies.</summary>
        Public Sub Sangria(valor As Decimal, observacao As String, Optional descricaoCNF As String = "SANGRIA", Optional descricaoFPG As String = "DINHEIRO", Optional indiceBMP As Integer = 0)
            NaoFiscal("Sangria", valor, observacao, descricaoCNF, descricaoFPG)
        End Sub

        Private Sub NaoFiscal(total As String, valor As Decimal, observacao As String, descricaoCNF As String, descricaoFPG As String)
            Exigir(EstadoECF.Livre)
            AbreDocumento("COMPROVANTE NÃO FISCAL")
            Imprime(descricaoCNF & " " & descricaoFPG & " R$ " & Moeda(valor))
            If observacao <> "" Then Imprime(observacao)
            Soma(total, valor)
            ultimoCupom = -1
            Grava()
        End Sub
#End Region

#Region "Leituras e memória fiscal"
        Private Function Totais() As String()
            Dim liquida = Num("VendaBruta") - Num("Desconto") + Num("Acrescimo") - Num("Cancelado")
            Dim linhas As New List(Of String) From {
                "Venda bruta diária R$ " & Moeda(Num("VendaBruta")), "Cancelamentos R$ " & Moeda(Num("Cancelado")),
                "Descontos R$ " & Moeda(Num("Desconto")), "Acréscimos R$ " & Moeda(Num("Acrescimo")),
                "Venda líquida R$ " & Moeda(liquida), "Suprimentos R$ " & Moeda(Num("Suprimento")), "Sangrias R$ " & Moeda(Num("Sangria")),
                "Grande total R$ " & Moeda(Num("GT")), "Contador de reduções Z: " & Num("CRZ").ToString("0000")}
            For Each f In FormasPagamento
                linhas.Add(f.Descricao & " R$ " & Moeda(Num("TFPG" & f.Indice)))
            Next
            Return linhas.ToArray()
        End Function

        Public Sub LeituraX()
            Exigir(EstadoECF.Livre, EstadoECF.RequerX, EstadoECF.RequerZ, EstadoECF.Bloqueada)
            AbreDocumento("LEITURA X")
            Imprime(Totais())
            ultimoCupom = -1
        End Sub

        ''' <summary>Closes the day: the totals go to the fiscal memory and the printer stays blocked for the rest of that day.</summary>
        Public Sub ReducaoZ()
            Exigir(EstadoECF.Livre, EstadoECF.RequerX, EstadoECF.RequerZ)
            Dim movimento = If(Valor("DataMovimento") = "", Hoje, Valor("DataMovimento"))
            AbreDocumento("REDUÇÃO Z")
            Soma("CRZ", 1)
            Imprime(Totais())
            Dim liquida = Num("VendaBruta") - Num("Desconto") + Num("Acrescimo") - Num("Cancelado")
            Dado("Z" & Num("CRZ").ToString("0000")) = String.Join(";", movimento, NumCOO, liquida.ToString(Inv), Num("GT").ToString(Inv))
            For Each k In Dado.Keys.Where(Function(c) c.StartsWith("TFPG") OrElse {"VendaBruta", "Desconto", "Acrescimo", "Cancelado", "Suprimento", "Sangria"}.Contains(c)).ToList()
                Dado.Remove(k)
            Next
            Dado("DataMovimento") = ""
            Dado("DataBloqueio") = movimento
            ultimoCupom = -1
            Grava()
            Muda(EstadoECF.Livre)
        End Sub

        ''' <summary>Fiscal memory: one line per Z whose CRZ number and date pass the filter.</summary>
        Private Function MemoriaFiscal(titulo As String, filtro As Func(Of Integer, Date, Boolean)) As String()
            Dim linhas As New List(Of String) From {titulo, "NumSerie: " & NumSerie}
            For Each p In Dado.Where(Function(d) d.Key.StartsWith("Z") AndAlso IsNumeric(d.Key.Substring(1)))
                Dim c = p.Value.Split(";"c)
                Dim dia = Date.ParseExact(c(0), "yyyy-MM-dd", Inv)
                If filtro(CInt(p.Key.Substring(1)), dia) Then
                    linhas.Add("CRZ " & p.Key.Substring(1) & " " & dia.ToString("dd/MM/yyyy") & " COO " & c(1) & " Venda líquida R$ " & Moeda(Decimal.Parse(c(2), Inv)) & " GT R$ " & Moeda(Decimal.Parse(c(3), Inv)))
                End If
            Next
            Return linhas.ToArray()
        End Function

        ''' <summary>Tape mirror: the printed documents whose COO and date pass the filter.</summary>
        Private Function Fita(filtro As Func(Of Integer, Date, Boolean)) As String()
            Dim linhas As New List(Of String), incluir As Boolean
            If Not File.Exists(ArquivoImpressao) Then Return linhas.ToArray()
            For Each l In File.ReadAllLines(ArquivoImpressao)
                Dim quando As Date
                If l.StartsWith("COO:") AndAlso Date.TryParseExact(Mid(l, 12, 10), "dd/MM/yyyy", Inv, DateTimeStyles.None, quando) Then
                    incluir = filtro(CInt(Mid(l, 5, 6)), quando)
                End If
                If incluir Then linhas.Add(l)
            Next
            Return linhas.ToArray()
        End Function

        Private Shared Function PorData(inicio As Date, fim As Date) As Func(Of Integer, Date, Boolean)
            Return Function(n, dia) dia.Date >= inicio.Date AndAlso dia.Date <= fim.Date
        End Function

        Private Shared Function PorNumero(inicio As Integer, fim As Integer) As Func(Of Integer, Date, Boolean)
            Return Function(n, dia) n >= inicio AndAlso n <= fim
        End Function

        Private Sub ImprimeLeitura(linhas As String())
            Exigir(EstadoECF.Livre, EstadoECF.RequerZ, EstadoECF.Bloqueada)
            AbreDocumento(linhas(0))
            Imprime(linhas.Skip(1).ToArray())
            ultimoCupom = -1
        End Sub

        Public Sub PafMF_LMFC_Impressao(inicio As Date, fim As Date)
            ImprimeLeitura(MemoriaFiscal("LEITURA DA MEMÓRIA FISCAL COMPLETA", PorData(inicio, fim)))
        End Sub

        Public Sub PafMF_LMFS_Impressao(inicio As Date, fim As Date)
            ImprimeLeitura(MemoriaFiscal("LEITURA DA MEMÓRIA FISCAL SIMPLIFICADA", PorData(inicio, fim)))
        End Sub

        Public Sub PafMF_LMFC_Impressao(crzInicial As Integer, crzFinal As Integer)
            ImprimeLeitura(MemoriaFiscal("LEITURA DA MEMÓRIA FISCAL COMPLETA", PorNumero(crzInicial, crzFinal)))
        End Sub

        Public Sub PafMF_LMFS_Impressao(crzInicial As Integer, crzFinal As Integer)
            ImprimeLeitura(MemoriaFiscal("LEITURA DA MEMÓRIA FISCAL SIMPLIFICADA", PorNumero(crzInicial, crzFinal)))
        End Sub

        Public Sub PafMF_LMFC_Espelho(crzInicial As Integer, crzFinal As Integer, arquivo As String)
            File.WriteAllLines(arquivo, MemoriaFiscal("LEITURA DA MEMÓRIA FISCAL COMPLETA", PorNumero(crzInicial, crzFinal)))
        End Sub

        Public Sub PafMF_LMFC_Espelho(inicio As Date, fim As Date, arquivo As String)
            File.WriteAllLines(arquivo, MemoriaFiscal("LEITURA DA MEMÓRIA FISCAL COMPLETA", PorData(inicio, fim)))
        End Sub

        Public Sub PafMF_LMFS_Espelho(crzInicial As Integer, crzFinal As Integer, arquivo As String)
            File.WriteAllLines(arquivo, MemoriaFiscal("LEITURA DA MEMÓRIA FISCAL SIMPLIFICADA", PorNumero(crzInicial, crzFinal)))
        End Sub

        Public Sub PafMF_LMFS_Espelho(inicio As Date, fim As Date, arquivo As String)
            File.WriteAllLines(arquivo, MemoriaFiscal("LEITURA DA MEMÓRIA FISCAL SIMPLIFICADA", PorData(inicio, fim)))
        End Sub

        Public Sub PafMF_MFD_Espelho(inicio As Date, fim As Date, arquivo As String)
            File.WriteAllLines(arquivo, Fita(PorData(inicio, fim)))
        End Sub

        Public Sub PafMF_MFD_Espelho(cooInicial As Integer, cooFinal As Integer, arquivo As String)
            File.WriteAllLines(arquivo, Fita(PorNumero(cooInicial, cooFinal)))
        End Sub

        Public Sub PafMF_MFD_Cotepe1704(inicio As Date, fim As Date, arquivo As String)
            PafMF_MFD_Espelho(inicio, fim, arquivo)
        End Sub

        Public Sub PafMF_MFD_Cotepe1704(cooInicial As Integer, cooFinal As Integer, arquivo As String)
            PafMF_MFD_Espelho(cooInicial, cooFinal, arquivo)
        End Sub
#End Region

    End Class

End Namespace
