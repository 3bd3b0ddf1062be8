Imports System.Collections.Concurrent
Imports System.Threading
Imports MisaLix

''' <summary>
''' What every MisaLix test shares: one UI thread (the program's default form instances live per
''' thread), the state the start leaves behind the licence, an operator logged in through the login
''' screen, and an answerer for the program's message boxes and dialogs.
''' </summary>
Friend Module Sessao

    ''' <summary>The program's default form instances (of the UI thread).</summary>
    Friend ReadOnly Property Telas As MisaLix.My.MyProject.MyForms
        Get
            Return MisaLix.My.MyProject.Forms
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
        If Not feito.Wait(TimeSpan.FromMinutes(3)) Then
            Dim abertas = Application.OpenForms.Cast(Of Form)().ToList()
            ' The dialogs left open are closed, so the next tests find the screen free.
            For Each f In abertas.Where(Function(x) x.Modal)
                f.BeginInvoke(Sub() f.Close())
            Next
            Throw New TimeoutException("A tela não respondeu; abertas: " & String.Join(", ", abertas.Select(Function(f) f.Name & If(f.Modal, "*", ""))))
        End If
        If erro IsNot Nothing Then Throw New Exception(erro.Message, erro)
    End Sub

    Private Sub Vigiar(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not f.Visible Then Continue For
            If f.GetType().Name.Contains("MessageBox") Then
                ' Mono's message box keeps its text in a field of its own, not in a label.
                Dim campo = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                Dim texto = If(campo IsNot Nothing, CStr(campo.GetValue(f)), String.Join(" ", Todos(f).OfType(Of Label)().Select(Function(l) l.Text)))
                If texto = "" Then texto = f.Text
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
                ' Run from the dialog's loop, not inside this tick, so that the message boxes the action brings are answered.
                f.BeginInvoke(New Action(Sub() roteiro.Value.Invoke(f)))
                Return
            End If
        Next
    End Sub

    Private Function Todos(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control)().SelectMany(Function(x) {x}.Concat(Todos(x)))
    End Function

    ''' <summary>
    ''' Runs the action on a dialog once the dialog's own loop has it, so that the message boxes it shows are answered
    ''' as the operator would; closes the dialog after, if the action left it open.
    ''' </summary>
    Public Sub Depois(dialogo As Form, acao As Action)
        dialogo.BeginInvoke(New Action(Sub()
                                           acao()
                                           If Not dialogo.IsDisposed AndAlso dialogo.Visible Then dialogo.Close()
                                       End Sub))
    End Sub

    ''' <summary>When a dialog of type T opens, runs the action on it (once).</summary>
    Public Sub QuandoAbrir(Of T As Form)(acao As Action(Of T))
        Roteiros.Add(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) acao(DirectCast(f, T))))
    End Sub

    ''' <summary>
    ''' Fills what the licence would fill (store 1, register 1, company data, days to its expiry, the
    ''' stores served), its start timer (which runs the licence checks) stopped, then runs the start's
    ''' own steps beside the licence's: MeltaNoNet.exe's version and the server, then the folders, the
    ''' settings, the default units and stock sectors, the stores and the login screen ready.
    ''' </summary>
    Public Sub Inicia()
        If Iniciada Then Return
        Idloja = "1" : NumeroCaixa = "1" : NomeFantasia = "LOJA TESTE" : RazaoSocial = "LOJA TESTE LTDA"
        EnderecoEmpresa = "RUA A" : NumeroEmpresa = "10" : BairroEmpresa = "CENTRO" : CidadeEmpresa = "SAO PAULO"
        EstadoEmpresa = "SP" : UfEmpresa = "SP" : CnpjEmpresa = "11222333000181" : ContatoEmpresa = "TESTE"
        CepEmpresa = "01001000" : DddFixoEmpresa = "11" : TelefoneEmpresa = "33334444" : IeEmpresa = "ISENTO"
        ServidorBancoGw = "127.0.0.1" : UsuarioBancoGw = "root" : SenhaBancoGw = "<SENHA_BANCO>" : PortaWamp = "80"
        DiasVencimentoSoftware = 30
        Telas.frm_loadsistema.tmrinicio.Enabled = False
        ' What the stations have beside the program: the server and the setting for more than one program on the
        ' machine (without it the start ends when another Mono process runs), MeltaNoNet.exe as installed, and the
        ' Brazilian culture. Under dotnet test the program's folder is the test host's.
        Dim ini = IO.Path.Combine(Application.StartupPath, "Gwconfig.ini")
        If Not IO.File.Exists(ini) Then IO.File.WriteAllText(ini, "[SERVIDOR]" & vbCrLf & "SERVER=127.0.0.1" & vbCrLf & "MULTACESSO=1" & vbCrLf)
        Dim exeMeltaNo = IO.Path.Combine(Application.StartupPath, "MeltaNoNet.exe")
        If Not IO.File.Exists(exeMeltaNo) Then IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MeltaNoNet.exe"), exeMeltaNo, True)
        Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pt-BR")
        For Each passo In {"CarregaVersaoServidor", "CarregaSistema"}
            Telas.frm_loadsistema.GetType().GetMethod(passo, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Telas.frm_loadsistema, Nothing)
        Next
        Iniciada = True
    End Sub

    ''' <summary>
    ''' Types the operator and password on the login screen and confirms, as the operator does;
    ''' answers the main screen when it is shown.
    ''' </summary>
    Public Function Entra(operador As String, senha As String) As frm_principal
        Inicia()
        Dim login = Telas.frm_loadsistema
        login.txtoperador.Text = operador
        login.txtsenha.Text = senha
        login.GetType().GetMethod("pciConfirma_Click", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(login, {login.pciConfirma, EventArgs.Empty})
        Espera()
        Dim principal = Application.OpenForms.OfType(Of frm_principal)().FirstOrDefault()
        If principal IsNot Nothing Then
            While principal.bgwMaisVendidos.IsBusy
                Espera(100)
            End While
        End If
        Return principal
    End Function

    ''' <summary>Runs a routine or handler of the screen that no public member reaches.</summary>
    Public Function Chama(alvo As Object, metodo As String, ParamArray args() As Object) As Object
        Return alvo.GetType().GetMethod(metodo, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Invoke(alvo, args)
    End Function

    ''' <summary>Clicks the menu button as the operator does and answers the screen it placed in the main window.</summary>
    Public Function PeloMenu(botao As String, tela As String) As Form
        Dim principal = Entra("1", "1")
        CType(principal.GetType().GetProperty(botao, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(principal), DevExpress.XtraBars.BarItem).PerformClick()
        Espera()
        Dim aberta = Application.OpenForms.Cast(Of Form)().Single(Function(f) f.GetType().Name = tela)
        Xunit.Assert.Same(principal, aberta.Parent)
        Xunit.Assert.True(aberta.Visible)
        Return aberta
    End Function

    ''' <summary>The screen of a menu button opens in the main window, the operator not refused, and is closed.</summary>
    Public Sub AbreEFechaPeloMenu(botao As String, tela As String)
        Mensagens.Clear()
        Dim aberta = PeloMenu(botao, tela)
        Xunit.Assert.DoesNotContain(Mensagens, Function(m) m.Contains("Acesso insuficiente") OrElse m.Contains("erro interno"))
        aberta.Close()
    End Sub

    ''' <summary>
    ''' Types into a box as the operator does: the box is reached (its panel scrolled to it, where the panel scrolls) and
    ''' seen (shown, at least a line of its text high and wide, not covered), takes the focus and the text.
    ''' </summary>
    Public Sub Digita(caixa As Control, texto As String)
        Dim painel = TryCast(caixa.Parent, ScrollableControl)
        If painel IsNot Nothing AndAlso painel.AutoScroll Then painel.ScrollControlIntoView(caixa)
        Xunit.Assert.True(caixa.Visible AndAlso caixa.Height >= caixa.Font.Height AndAlso caixa.Width >= caixa.Font.Height, caixa.Name & ": caixa que não se vê (" & caixa.Size.ToString & ")")
        Xunit.Assert.True(Visto(caixa), caixa.Name & ": caixa coberta")
        If Not caixa.ContainsFocus Then caixa.Focus()
        caixa.Text = texto
    End Sub

    ''' <summary>What the window shows at the middle of the control is the control (or a part of it).</summary>
    Public Function Visto(controle As Control) As Boolean
        Dim achado = controle.TopLevelControl
        Dim ponto = achado.PointToClient(controle.PointToScreen(New Point(controle.Width \ 2, controle.Height \ 2)))
        Dim filho = achado.GetChildAtPoint(ponto, GetChildAtPointSkip.Invisible)
        While filho IsNot Nothing
            ponto = filho.PointToClient(achado.PointToScreen(ponto))
            achado = filho
            filho = achado.GetChildAtPoint(ponto, GetChildAtPointSkip.Invisible)
        End While
        Return achado Is controle OrElse controle.Contains(achado)
    End Function

    ''' <summary>How many rows the grid shows whole once drawn, the grid seen uncovered.</summary>
    Public Function LinhasVistas(grade As DevExpress.XtraGrid.GridControl) As Integer
        Espera()
        Xunit.Assert.True(Visto(grade), grade.Name & ": grade coberta")
        Return grade.Controls.OfType(Of DataGridView)().Single().DisplayedRowCount(False)
    End Function

    ''' <summary>Closes the next print preview shown, and answers how many pages it had (0: none shown).</summary>
    Public Function Previa() As Func(Of Integer)
        Dim paginas = 0
        Dim tipo = GetType(DevExpress.XtraPrinting.PrintingSystemBase).Assembly.GetType("DevExpress.XtraPrinting.PreviewForm")
        Roteiros.Add(New KeyValuePair(Of Type, Action(Of Form))(tipo, Sub(f)
                                                                           paginas = CType(tipo.GetField("ps", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(f), DevExpress.XtraPrinting.PrintingSystemBase).PageCount
                                                                           f.Close()
                                                                       End Sub))
        Return Function() paginas
    End Function

    Public Function Banco(sql As String, ParamArray valores() As Object) As DataTable
        Return ConsultaMysqlParametros(sql, valores)
    End Function

    Public Function Valor(sql As String, ParamArray valores() As Object) As Object
        Dim t = Banco(sql, valores)
        Return If(t.Rows.Count = 0, Nothing, t.Rows(0)(0))
    End Function

    ''' <summary>Pumps the UI for the given time so timers and painting run.</summary>
    Public Sub Espera(Optional ms As Integer = 300)
        Dim fim = Now.AddMilliseconds(ms)
        While Now < fim
            Application.DoEvents()
            Thread.Sleep(20)
        End While
    End Sub
End Module
