Imports System.Collections.Concurrent
Imports System.Threading
Imports MeltaNo

''' <summary>
''' What every test shares: one UI thread (the program's default form instances live per thread),
''' the state the start leaves behind the licence, and an answerer for the program's message boxes
''' and dialogs.
''' </summary>
Friend Module Sessao

    ''' <summary>The program's default form instances (of the UI thread).</summary>
    Friend ReadOnly Property Telas As MeltaNo.My.MyProject.MyForms
        Get
            Return MeltaNo.My.MyProject.Forms
        End Get
    End Property

    Private ReadOnly Fila As New BlockingCollection(Of Action)
    Private Tela As Thread
    Private Vigia As System.Windows.Forms.Timer
    Private Iniciada As Boolean
    ''' <summary>Texts of the message boxes shown, in order.</summary>
    Public ReadOnly Mensagens As New List(Of String)
    ''' <summary>Buttons to press on the next message boxes ("Yes", "No", "OK"); none left: OK, or Yes.</summary>
    Public ReadOnly Respostas As New Queue(Of String)
    ''' <summary>What to do with a dialog of the program when it opens; each runs once.</summary>
    Public ReadOnly Roteiros As New List(Of KeyValuePair(Of Type, Action(Of Form)))

    ''' <summary>Runs the action on the UI thread and waits for it.</summary>
    Public Sub NaTela(acao As Action)
        If Tela Is Nothing Then
            Tela = New Thread(Sub()
                                  For Each a In Fila.GetConsumingEnumerable()
                                      a()
                                  Next
                              End Sub)
            ' The program is made for Brazilian Windows: decimal comma, day/month dates.
            Tela.CurrentCulture = New Globalization.CultureInfo("pt-BR")
            Tela.CurrentUICulture = Tela.CurrentCulture
            Tela.SetApartmentState(ApartmentState.STA)
            Tela.IsBackground = True
            Tela.Start()
        End If
        Dim erro As Exception = Nothing
        Dim feito As New ManualResetEventSlim
        Fila.Add(Sub()
                     Try
                         If Vigia Is Nothing Then
                             Vigia = New System.Windows.Forms.Timer With {.Interval = 150}
                             AddHandler Vigia.Tick, AddressOf Vigiar
                             Vigia.Start()
                         End If
                         acao()
                         Application.DoEvents()
                     Catch ex As Exception
                         erro = ex
                     Finally
                         feito.Set()
                     End Try
                 End Sub)
        If Not feito.Wait(TimeSpan.FromMinutes(1)) Then
            Dim abertas = Application.OpenForms.Cast(Of Form)().ToList()
            ' The dialogs left open are closed, so the next tests find the screen free.
            For Each f In abertas.Where(Function(x) x.Modal)
                f.BeginInvoke(Sub() f.Close())
            Next
            Throw New TimeoutException("A tela não respondeu; abertas: " & String.Join(", ", abertas.Select(Function(f) f.Name & If(f.Modal, "*", ""))) & "; mensagens: " & String.Join(" | ", Mensagens.Skip(Math.Max(0, Mensagens.Count - 4))))
        End If
        If erro IsNot Nothing Then Throw New Exception(erro.Message, erro)
    End Sub

    Private Sub Vigiar(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible Then Continue For
            If f.GetType().Name.Contains("MessageBox") Then
                ' Mono draws the text itself and keeps it in a field of its message box form.
                Dim texto = String.Join(" ", f.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Where(Function(c) c.FieldType Is GetType(String)).Select(Function(c) CStr(c.GetValue(f))).Where(Function(s) s <> ""))
                Mensagens.Add(texto)
                Dim quer = If(Respostas.Count > 0, Respostas.Dequeue(), "")
                Dim botoes = Todos(f).OfType(Of Button)().ToList()
                Dim b = botoes.FirstOrDefault(Function(x) quer <> "" AndAlso x.Text.Replace("&", "").StartsWith(quer, StringComparison.OrdinalIgnoreCase))
                If b Is Nothing Then b = botoes.FirstOrDefault(Function(x) x.Text.Replace("&", "") = "OK")
                If b Is Nothing Then b = botoes.FirstOrDefault(Function(x) x.Text.Replace("&", "").StartsWith("Y", StringComparison.OrdinalIgnoreCase))
                If b IsNot Nothing Then b.PerformClick() Else f.Close()
                Return
            End If
            Dim roteiro = Roteiros.FirstOrDefault(Function(r) r.Key Is f.GetType())
            If roteiro.Key IsNot Nothing AndAlso f.Modal Then
                Roteiros.Remove(roteiro)
                ' Run from the message loop, not inside the tick, so boxes the dialog opens are answered too.
                f.BeginInvoke(Sub()
                                  Try
                                      roteiro.Value.Invoke(f)
                                  Catch ex As Exception
                                      ' A failed script leaves the dialog: the test sees the failure, not a hang.
                                      Mensagens.Add("ROTEIRO " & f.Name & ": " & ex.Message)
                                      f.Close()
                                  End Try
                              End Sub)
                Return
            End If
        Next
    End Sub

    Private Function Todos(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Todos(x)))
    End Function

    ''' <summary>When a dialog of type T opens, runs the action on it (once).</summary>
    Public Sub QuandoAbrir(Of T As Form)(acao As Action(Of T))
        Roteiros.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) acao(DirectCast(f, T))))
    End Sub

    ''' <summary>What the licence and the start fill: store 1, register 1, company data, counter and table licence, server on this machine.</summary>
    Public Sub Licenca()
        Idloja = "1" : NumeroCaixa = "1" : NomeFantasia = "LOJA TESTE" : RazaoSocial = "LOJA TESTE LTDA"
        EnderecoEmpresa = "RUA A" : NumeroEmpresa = "10" : BairroEmpresa = "CENTRO" : CidadeEmpresa = "SAO PAULO"
        EstadoEmpresa = "SP" : UfEmpresa = "SP" : CnpjEmpresa = "11222333000181" : ContatoEmpresa = "TESTE"
        ModuloBalcaoLicenca = "1" : ModuloCartao = "0" : ModuloMesaLicencao = "1" : ModuloDeliveryLicenca = "0" : ModuloBilheteiro = ""
        ModuloCartaoLancamento = "0" : ModuloMesaLancamento = "0" : ModuloTerminalDeliveryLancamento = "0"
        ServidorBancoGw = "127.0.0.1" : UsuarioBancoGw = "root" : SenhaBancoGw = "SENHA_BANCO" : PortaWamp = "80"
        IntegracaoSistemaGw = "0" : TecladoVirtual = "1" : TelaTouch = True : TelasDesabilitarCodigo = "1"
    End Sub

    ''' <summary>
    ''' Fills what the licence and the start would fill (store 1, register 1, counter and table licence,
    ''' server on this machine), then runs the program's own start steps after the licence: the
    ''' connection, the store and register settings and operator 1's login.
    ''' </summary>
    Public Sub Inicia()
        If Iniciada Then Return
        Licenca()
        CriaConexaoBd()
        ObtemConfiguracaoLoja()
        ' The device check's steps for a fiscal printer: reports, payment forms, free for sale.
        EcfConfiguraImpressora()
        EcfAtiva()
        EcfRelatorioGerencial("Produtos")
        EcfRelatorioGerencial("Tef")
        EcfAcharIndiceRelatorioGerencial()
        EcfLiberacao(True)
        EcfGravaFormaPagamento()
        If Not VerificaAcessoSistema("1", "1", False) Then Throw New Exception("login do operador 1 recusado")
        ' A store that sells pizza: the counter screen shows its pizza group only when one exists as it loads.
        If CInt(Valor("select count(*) from gw_produto where idloja=1 and pizza=1 and excluido=0")) = 0 Then Banco("update gw_produto set pizza=1 where codigo=@p0", NovoProduto(30D))
        ' The store's GW FAST licence row, as the licence would have it: the counter screen shows its Mobile page as it loads.
        If Valor("select id from gw_androidgwfast where idloja=1") Is Nothing Then Banco("insert into gw_androidgwfast (idloja,qtd) values (1,1)")
        ModuloVendaGeral = "BALCAO"
        Iniciada = True
    End Sub

    ''' <summary>Runs SQL with @p0.. values on the test's own connection.</summary>
    ''' <summary>
    ''' The register's open day as the device check leaves it: the open row of gw_abertura_caixa,
    ''' or one opened through the opening screen (float 100,00, confirmed).
    ''' </summary>
    Public Sub AbreCaixa()
        If Banco("select id from gw_abertura_caixa where idloja=1 and numero_caixa=1 and fechado=0").Rows.Count = 0 Then
            FormPrincipalVendas = "ABERTURA SISTEMA"
            Telas.frm_vendas_aberturacx.Show()
            Application.DoEvents()
            Telas.frm_vendas_aberturacx.txtvalor.Text = "100,00"
            Respostas.Enqueue("Yes")
            Telas.frm_vendas_aberturacx.BarButtonItem1.PerformClick()
            Application.DoEvents()
        Else
            Dim r = Banco("select * from gw_abertura_caixa where idloja=1 and numero_caixa=1 and fechado=0 order by id desc").Rows(0)
            NumeroSequencialCaixaFechamento = r("sequencia_cx").ToString
            DataBaseMovimentoCaixa = FormataDataMysql(r("data_base"))
            NumeroFechamentoCaixa = r("id").ToString
            PeriodoCaixa = r("periodo").ToString
        End If
    End Sub

    ''' <summary>The counter sale screen as the start leaves it, a new sale on it.</summary>
    Public Function Balcao() As frm_vendas_balcao
        Inicia()
        ' With the table licence the screen opens asking for the table; the operator leaves it for a counter sale.
        ' (The opening screen shows it when the register was closed.)
        If Not Telas.frm_vendas_balcao.Visible Then QuandoAbrir(Of frm_cartaomesa)(Sub(c) Tecla(c, Keys.Escape))
        AbreCaixa()
        ModuloVendaGeral = "BALCAO"
        If Not Telas.frm_vendas_balcao.Visible Then
            Telas.frm_vendas_balcao.Show()
            Espera()
        End If
        Telas.frm_vendas_balcao.NovaVenda(True)
        Application.DoEvents()
        Return Telas.frm_vendas_balcao
    End Function

    Public Function Banco(sql As String, ParamArray valores() As Object) As DataTable
        Return RealizaConsultaMysqlParametros(sql, valores)
    End Function

    Public Function Valor(sql As String, ParamArray valores() As Object) As Object
        Dim t = Banco(sql, valores)
        Return If(t.Rows.Count = 0, Nothing, t.Rows(0)(0))
    End Function

    ''' <summary>A product of store 1 with a code of its own, priced and sold by the unit.</summary>
    Public Function NovoProduto(valor As Decimal, Optional cobraServico As String = "1") As String
        Dim codigo = (900000 + New Random().Next(99999)).ToString
        Banco("delete from gw_produto where idloja=1 and codigo=@p0", codigo)
        Banco("insert into gw_produto (idloja,codigo,descricao,valor_venda,und_venda,grupo,subgrupo,impressao,cobrar_servico,excluido,nao_visualizar) values (1,@p0,@p1,@p2,'UN','TESTES','TESTES','1',@p3,0,0)", codigo, "PRODUTO " & codigo, valor, cobraServico)
        Return codigo
    End Function

    ''' <summary>Presses a key on a control (a form with KeyPreview hears it first), as the user would.</summary>
    Public Sub Tecla(c As Control, k As Keys)
        Dim alvo = If(c.FindForm() IsNot Nothing AndAlso c.FindForm().KeyPreview AndAlso TypeOf c IsNot Form, c.FindForm(), c)
        For Each x In If(alvo Is c, {c}, {alvo, c})
            x.GetType().GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(x, {New KeyEventArgs(k)})
        Next
        Application.DoEvents()
    End Sub

    ''' <summary>Clicks a control (a grid's row, a panel), as the user would.</summary>
    Public Sub Clique(c As Control)
        c.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
        Application.DoEvents()
    End Sub

    ''' <summary>Taps (or clicks) the middle of a control, as the user would: what lies under the finger takes the focus, the control the click.</summary>
    Public Sub Toca(c As Control)
        Dim alvo = c
        While alvo.GetChildAtPoint(New Point(alvo.Width \ 2, alvo.Height \ 2)) IsNot Nothing
            alvo = alvo.GetChildAtPoint(New Point(alvo.Width \ 2, alvo.Height \ 2))
        End While
        If Not alvo.Focused Then alvo.Focus()
        Clique(c)
    End Sub

    ''' <summary>Taps on a dialog's touch keypad (in its panel) the digits of the number, or the one key named ("ENTER").</summary>
    Public Sub NoTeclado(painel As Control, teclas As String)
        For Each t In If(teclas = "ENTER", {teclas}, teclas.Select(Function(c) CStr(c)).ToArray())
            Toca(Todos(painel).OfType(Of Button)().First(Function(b) CStr(b.Tag) = t))
        Next
    End Sub

    ''' <summary>Counter sale: types the product code and quantity and presses Enter on the quantity.</summary>
    Public Sub LancaItem(tela As frm_vendas_balcao, codigo As String, qtd As String)
        tela.txtcodigo.Text = codigo
        tela.txtqtd.Text = qtd
        Tecla(tela.txtqtd, Keys.Enter)
    End Sub

    ''' <summary>Store 1's cash payment form, registered when missing.</summary>
    Public Function FormaDinheiro() As String
        Return FormaRecebimento("DINHEIRO", "ESPECIE", "DINHEIRO")
    End Function

    ''' <summary>Store 1's payment form of that description, registered with that type and ECF name when missing.</summary>
    Public Function FormaRecebimento(descricao As String, tipo As String, gravarEcf As String) As String
        If Valor("select id from gw_formas_recebimento where idloja=1 and excluido=0 and descricao=@p0", descricao) Is Nothing Then
            Banco("insert into gw_formas_recebimento (idloja,descricao,tipo,excluido,nao_visualizar_pdv,gravar_ecf) values (1,@p0,@p1,0,0,@p2)", descricao, tipo, gravarEcf)
        End If
        Return Valor("select id from gw_formas_recebimento where idloja=1 and excluido=0 and descricao=@p0", descricao).ToString
    End Function

    ''' <summary>Selects the row of the view whose column holds the value.</summary>
    Public Sub Foca(vista As DevExpress.XtraGrid.Views.Base.ColumnView, coluna As String, valor As String)
        For i = 0 To vista.RowCount - 1
            If vista.GetRowCellValue(i, coluna).ToString = valor Then vista.FocusedRowHandle = i
        Next
    End Sub

    ''' <summary>
    ''' Whether the grid shows on screen the text of the row whose column holds the value, where the user reads it:
    ''' the screen over the row's cells holds text pixels (dark ones, light ones on the selected row).
    ''' </summary>
    Public Function MostraTexto(vista As DevExpress.XtraGrid.Views.Grid.GridView, coluna As String, valor As String) As Boolean
        Dim grade = vista.GridControl
        Espera()
        If Not grade.Visible OrElse grade.Width = 0 OrElse grade.Height = 0 Then Return False
        grade.Refresh()
        Dim imagem As New Bitmap(grade.Width, grade.Height)
        Using g = Graphics.FromImage(imagem)
            g.CopyFromScreen(grade.PointToScreen(Point.Empty), Point.Empty, imagem.Size)
        End Using
        For y = 0 To grade.Height - 1
            For x = 0 To grade.Width - 1 Step 2
                Dim h = vista.CalcHitInfo(New Point(x, y))
                If Not h.InRowCell OrElse Convert.ToString(vista.GetRowCellValue(h.RowHandle, coluna)) <> valor Then Continue For
                ' Inside the cell, off its borders.
                If vista.CalcHitInfo(New Point(x, y - 3)).RowHandle <> h.RowHandle OrElse vista.CalcHitInfo(New Point(x, y + 3)).RowHandle <> h.RowHandle Then Continue For
                Dim luz = imagem.GetPixel(x, y).GetBrightness()
                If If(h.RowHandle = vista.FocusedRowHandle, luz > 0.9, luz < 0.35) Then Return True
            Next
        Next
        Return False
    End Function

    ''' <summary>
    ''' Whether the grid shows on screen a cell with the text (a card view's field on its card), where the user reads it:
    ''' inside the cell, off its borders, pixels stand apart in brightness from its background (its commonest one).
    ''' </summary>
    Public Function MostraNaGrade(grade As DevExpress.XtraGrid.GridControl, texto As String) As Boolean
        Espera()
        If Not grade.Visible Then Return False
        Dim g = grade.Controls.OfType(Of DataGridView)().Single()
        g.Refresh()
        For Each c In From r In g.Rows.Cast(Of DataGridViewRow)() Where r.Displayed From x In r.Cells.Cast(Of DataGridViewCell)()
                      Where x.OwningColumn.Displayed AndAlso Convert.ToString(x.FormattedValue) = texto Select x
            Dim area = g.RectangleToScreen(g.GetCellDisplayRectangle(c.ColumnIndex, c.RowIndex, True))
            area.Inflate(-2, -2)
            Dim imagem As New Bitmap(area.Width, area.Height)
            Using gr = Graphics.FromImage(imagem)
                gr.CopyFromScreen(area.Location, Point.Empty, area.Size)
            End Using
            Dim luzes = (From x In Enumerable.Range(0, area.Width) From y In Enumerable.Range(0, area.Height) Select imagem.GetPixel(x, y).GetBrightness()).ToList()
            Dim fundo = luzes.GroupBy(Function(l) l).OrderByDescending(Function(l) l.Count()).First().Key
            If luzes.Any(Function(l) Math.Abs(l - fundo) > 0.25) Then Return True
        Next
        Return False
    End Function

    ''' <summary>On the payment screen: the amount in cash (F9), then F9 with no amount closes the sale.</summary>
    Public Sub PagaEmDinheiro(r As frm_vendas_recebimento, valor As String)
        Xunit.Assert.True(MostraTexto(r.gdvFormaPagamento, "Descrição", "DINHEIRO"), "DINHEIRO não se lê na lista de formas")
        Foca(r.gdvFormaPagamento, "Descrição", "DINHEIRO")
        r.txtvalor.Text = valor
        Tecla(r, Keys.F9)
        r.txtvalor.Text = ""
        Tecla(r, Keys.F9)
    End Sub

    ''' <summary>The tape of the virtual fiscal printer (its file beside the exe), from the given length on.</summary>
    Public Function Fita(Optional desde As Integer = 0) As String
        Dim arquivo = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ECF_impressao.txt")
        Return If(IO.File.Exists(arquivo), IO.File.ReadAllText(arquivo), "").Substring(desde)
    End Function

    ''' <summary>Table sale: the screen asks for the table (frm_cartaomesa), the number is typed and confirmed.</summary>
    Public Sub AbreMesa(tela As frm_vendas_balcao, mesa As String)
        QuandoAbrir(Of frm_cartaomesa)(Sub(c)
                                           c.txtcartao.Text = mesa
                                           Tecla(c, Keys.F5)
                                       End Sub)
        tela.NovaVenda(False, True)
        Espera()
    End Sub

    ''' <summary>A counter sale of one item at the given price, paid in cash through F9.</summary>
    Public Sub VendaEmDinheiro(tela As frm_vendas_balcao, valor As Decimal)
        FormaDinheiro()
        LancaItem(tela, NovoProduto(valor), "1")
        QuandoAbrir(Of frm_vendas_recebimento)(Sub(r) PagaEmDinheiro(r, valor.ToString("0.00")))
        Tecla(tela, Keys.F9)
        Espera()
    End Sub

    ''' <summary>Pumps the UI for the given time so timers and painting run.</summary>
    Public Sub Espera(Optional ms As Integer = 300)
        Dim fim = Now.AddMilliseconds(ms)
        While Now < fim
            Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub
End Module
