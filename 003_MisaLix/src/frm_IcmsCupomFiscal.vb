Imports DevExpress.Utils.Frames
Public Class frm_IcmsCupomFiscal
    'variaveis com o objeto da classe
    Private cfop As cls_Cfop
    Private natureza As cls_natureza_operacao

    Public Sub CarregaMsgGrupoIcms()

        Try
            ' Matching is on the exact display text of cmbIcms, so any change to the wording of an
            ' item there stops it matching its case here.
            Select Case frm_categoria_tributacao.cmbIcms.Text

                Case "102=Tributada pelo Simples Nacional sem permissão de crédito"

                Case "300=Imune"

                Case "400=Não tributada pelo Simples Nacional"

                Case "500=ICMS cobrado anteriormente por substituição tributária (substituído) ou por antecipação"

                Case "900=Outros"

            End Select

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    Public Sub CarregaCamposPadrao()

        Try

            ' Each loader clears its list first, so calling it again rebuilds the list instead of
            ' duplicating items.
            Me.cmbDesoneracao.Properties.Items.Clear()

            ' The combo has its text editor disabled, so only these code=description items can be
            ' chosen.
            Me.cmbDesoneracao.Properties.Items.Add("01=Táxi")
            Me.cmbDesoneracao.Properties.Items.Add("03=Produtor Agropecuário")
            Me.cmbDesoneracao.Properties.Items.Add("04=Frotista/Locadora")
            Me.cmbDesoneracao.Properties.Items.Add("05=Diplomático/Consular")
            Me.cmbDesoneracao.Properties.Items.Add("06=Utilitários e Motocicletas da Amazônia Ocidental e Áreas de Livre Comércio (Resolução 714/88 e 790/94 – CONTRAN e suas alterações)")
            Me.cmbDesoneracao.Properties.Items.Add("07=SUFRAMA")
            Me.cmbDesoneracao.Properties.Items.Add("08=Venda a Órgão Público")
            Me.cmbDesoneracao.Properties.Items.Add("09=Outros. (NT 2011/004)")
            Me.cmbDesoneracao.Properties.Items.Add("10=Deficiente Condutor (Convênio ICMS 38/12)")
            Me.cmbDesoneracao.Properties.Items.Add("11=Deficiente Não Condutor (Convênio ICMS 38/12)")
            Me.cmbDesoneracao.Properties.Items.Add("16=Olimpíadas Rio 2016")


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub


    Public Sub CarregaCfop()

        Try

            Dim tabela As DataTable
            Dim i As Integer

            Me.cmbCfopDentro.Properties.Items.Clear()
            Me.cmbCfopFora.Properties.Items.Clear()

            'inclui um item em branco para carregar a cfop com branco caso o cliente não venda produto
            '----------------------------------------------------------------------------------------------------------------------------
            Me.cmbCfopDentro.Properties.Items.Add("")
            ' The blank item is always index 0, ahead of the loaded CFOPs.
            Me.cmbCfopFora.Properties.Items.Add("")
            '----------------------------------------------------------------------------------------------------------------------------

            tabela = New DataTable
            cfop = New cls_Cfop

            'Capturo todas as cfop
            'passo true no parametro par fazer apenas a consulta das cfop com ativo true
            tabela = cfop.CarregaListaCfop(True)


            'percorrendo os itens da tabela
            For i = 0 To tabela.Rows.Count - 1


                ' Both combos get the same list, added as the raw cell values.
                cmbCfopDentro.Properties.Items.Add(tabela.Rows(i).Item("Cfop"))
                cmbCfopFora.Properties.Items.Add(tabela.Rows(i).Item("Cfop"))

            Next

            tabela = Nothing


        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try

    End Sub

    Public Sub CarregaNaturezaOperacao()
        Try
            Dim tabela As DataTable
            Dim i As Integer

            natureza = New cls_natureza_operacao
            tabela = New DataTable

            Me.cmbNaturezaOperacao.Properties.Items.Clear()

            'inclui um item em branco para carregar a natureza de operação com branco
            '----------------------------------------------------------------------------------------------------------------------------
            Me.cmbNaturezaOperacao.Properties.Items.Add("")
            '----------------------------------------------------------------------------------------------------------------------------

            'Captura todas as naturezas de operação
            tabela = natureza.CarregaListaNaturezaOperacao
            'percorrendo os itens da tabela
            For i = 0 To tabela.Rows.Count - 1
                Me.cmbNaturezaOperacao.Properties.Items.Add(tabela.Rows(i).Item("Natureza da Operação"))
            Next

        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Every list is loaded when the form loads, before the user can pick a value.
    ''' </summary>
    Private Sub frm_IcmsCupomFiscal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.CarregaCamposPadrao()
        Me.CarregaCfop()
        Me.CarregaNaturezaOperacao()
    End Sub


    Private Sub txtAliquota_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAliquota.EditValueChanged
        Try
            ' Pasted text and text set from code never raise KeyPress, so this catches them, but
            ' only for txtAliquota, by clearing the whole field.
            If IsNumeric(txtAliquota.Text) = False Then
                txtAliquota.Text = ""
            Else
            End If
        Catch ex As Exception
            GravaErroGeral(Err.Number, Err.Description, Nothing)
        End Try
    End Sub


    '02'02' ----------------------------------------------------------------------------------------------------------------------------
    '02'02' As linhas de codigo abaixo verificam da letra digitada um campo é numerico ou nao, 
    '02'02' se for o caracter digitado aparece caso contrario fica invisivel no campo
    '02'02' aconselhavel usar para campo que recebem apenas numeros 
    '02'02' se programar algo no campo necessario adaptar o codigo ----------------------------------------------------------------------------------------------------------------------------
    Private Sub txtAliquota_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
        txtAliquota.KeyPress, txtDiferimento.KeyPress, txtPercentualReducaoBc.KeyPress, txtpMVAST.KeyPress, txtpRedBCST.KeyPress, txtpICMSST.KeyPress
        Try
            Dim campo As DevExpress.XtraEditors.TextEdit

            ' Every control in the Handles list is a TextEdit; adding any other control type would
            ' make this cast throw, and the error would be swallowed below.
            campo = sender

            ' The returned character replaces the typed one, and the field's current text is
            ' passed so the check can depend on what is already entered.
            e.KeyChar = ValidaValorMonetarioDigitacao(e, campo.Text)

        Catch ex As Exception
            'chama para fazer nada no erro, isso acontece para nao permitir caracter digitado invalido e nao gerar erro no sistema
            'prevendo o sistema exporion no suporte
        End Try
    End Sub


    ''' <summary>
    ''' CFOP combos take digits only, and the designer caps them at 4 characters.
    ''' </summary>
    Private Sub cmbCfopDentro_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cmbCfopDentro.KeyPress, cmbCfopFora.KeyPress
        e.KeyChar = SomenteNumeros(e)
    End Sub

End Class
