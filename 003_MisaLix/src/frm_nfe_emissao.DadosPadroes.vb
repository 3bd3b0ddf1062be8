' Prepares the NF-e issuing form and launches its lookups. It fills the search, freight, document
' type, purpose, operation, register and nature-of-operation combo boxes with their choices and
' defaults, then reads the current store's fiscal configuration to show the next invoice number
' and series and whether issuing runs in homologation or production. Store identity comes from
' idloja, and the naturezaOperacao and Nfe objects are created on demand and released afterwards.
' Before the shared search dialog opens, ConfiguracaoSistema.SetorProcura is set to say what to
' search and for which field. Each method wraps its work in a Try and sends failures to
' GravaErroGeral.
Imports DevExpress.XtraBars
Imports System.Data
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports System.Data.OleDb 'importa banco access
Imports DevExpress.XtraGrid.Views.Grid
Imports GuardaCodigo
Imports DevExpress.XtraReports.UI
Imports NfeeditorProj
Imports DevExpress.XtraEditors.Controls
Imports System.Windows.Forms
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.Services
Imports DevExpress.XtraScheduler.Services.Implementation
Imports ACBrNFeLib
Imports GuardaCodigo.ACBr


Partial Public Class frm_nfe_emissao
    Inherits DevExpress.XtraEditors.XtraForm

    Sub DadosPadroes()
        Try

            lblEmpresa.Caption = NomeFantasia

            ' The trailing comments record each option's position in the list, so inserting or
            ' reordering entries changes those indices.
            cmbOpcaoProcura.Properties.Items.Add("Nome Fantasia") ' item 0
            cmbOpcaoProcura.Properties.Items.Add("Razão Social") ' item 1
            cmbOpcaoProcura.Properties.Items.Add("Nº Orçamento") ' item 2
            cmbOpcaoProcura.Properties.Items.Add("Consultor") ' item 3
            cmbOpcaoProcura.Properties.Items.Add("Operador Financeiro") ' item 4
            cmbOpcaoProcura.Properties.Items.Add("Data Operação") ' item 5
            cmbOpcaoProcura.Properties.Items.Add("Data Competência") ' item 6
            cmbOpcaoProcura.Properties.Items.Add("Data Faturado") ' item 7
            cmbOpcaoProcura.Properties.Items.Add("Cpf/Cnpj") ' item 8
            cmbOpcaoProcura.Properties.Items.Add("Data Competência e Cliente") ' item 9
            cmbOpcaoProcura.Properties.Items.Add("Nº Série") ' item 10
            cmbOpcaoProcura.Text = "Nome Fantasia"
            ' The default range runs from the first of the current month to today, e.g. on 15
            ' March it is 1 March to 15 March.
            dtpInicial.EditValue = New Date(Date.Now.Year, Date.Now.Month, 1) ' coloca data inicial
            dtpFinal.EditValue = DateTime.Now.Date ' coloca data final
            cmbGrupoFiscal.Text = ""
            dtpEmissao.EditValue = Date.Now.Date
            dtpVencimentoDupliacata.EditValue = Date.Now.Date
            txtNumeroDuplicata.Text = ""
            txtValorDuplicata.Text = ""

            ' Clearing first keeps a repeated call from duplicating the options in this and the
            ' following lists.
            cmbFrete.Properties.Items.Clear()
            ' Each entry starts with the freight modality code before the "=" and carries its
            ' label after it.
            cmbFrete.Properties.Items.Add("0=Por conta do emitente")
            cmbFrete.Properties.Items.Add("1=Por conta do destinatário/remetente")
            cmbFrete.Properties.Items.Add("2=Por conta de terceiros")
            cmbFrete.Properties.Items.Add("9=Sem frete")

            cmbFrete.Text = "9=Sem frete"


            cmbTipoDocumento.Properties.Items.Clear()
            cmbTipoDocumento.Properties.Items.Add("NFE")
            cmbTipoDocumento.Properties.Items.Add("ECF")

            cmbTipoDocumento.Text = "NFE"


            cmbFinalidade.Properties.Items.Clear()
            cmbFinalidade.Properties.Items.Add("NORMAL")
            cmbFinalidade.Properties.Items.Add("DEVOLUÇÃO/RETORNO")

            cmbFinalidade.Text = "NORMAL"


            cmbOperacao.Properties.Items.Clear()
            cmbOperacao.Properties.Items.Add("SAÍDA")
            cmbOperacao.Properties.Items.Add("ENTRADA")

            cmbOperacao.Text = "SAÍDA"


            cmbCadastro.Properties.Items.Clear()
            cmbCadastro.Properties.Items.Add("CLIENTES")
            cmbCadastro.Properties.Items.Add("FORNECEDORES")

            cmbCadastro.Text = "CLIENTES"


            If IsNothing(naturezaOperacao) Then
                naturezaOperacao = New cls_natureza_operacao
            End If
            Dim dt_natureza As New DataTable
            cmbNatureza.Properties.Items.Clear()

            ' CDbl throws if idloja is not numeric, which skips the list load and reaches the
            ' outer Catch.
            naturezaOperacao.idLojaCadastrada = CDbl(idloja)

            dt_natureza = naturezaOperacao.CarregaListaNaturezaOperacao

            ' Text is overwritten on every pass, so the last row's nature ends up selected; with
            ' no rows the list stays empty and Text is left as it was.
            For i As Integer = 0 To dt_natureza.Rows.Count - 1
                cmbNatureza.Properties.Items.Add(dt_natureza.Rows(i)("Natureza da Operação"))
                cmbNatureza.Text = CStr(dt_natureza.Rows(i)("Natureza da Operação"))
            Next

            ' Dropping the object lets the IsNothing check above build a fresh one on the next
            ' call.
            naturezaOperacao = Nothing

            aba_Pendente.Show()

        Catch ex As Exception
            Call GravaErroGeral(CStr(Err.Number), Err.Description, ex)
        End Try
    End Sub

    Sub ObterProximoNumeroNFe()
        Try

            If IsNothing(Nfe) Then
                Nfe = New cls_nfe
            End If

            Nfe.Configuracao.IdLojaCadastro = CDbl(idloja)
            Try
                Nfe.Configuracao.SelecionaAmbienteAtivo()
                Nfe.Configuracao.SelecionaConfig()
                ' These values replace whatever DadosPadroes put in the nature and complementary
                ' info fields, so this call must come after it to keep the configured defaults.
                cmbNatureza.Text = Nfe.Configuracao.NaturezaOperacao
                txtInfCliente.Text = Nfe.Configuracao.InfComplementar

                Nfe.Indentificacao.IdLojaCadastro = CDbl(idloja)

                ' The configuration's environment value is converted with CType to the NfeAmbiente
                ' type the identification object uses.
                Nfe.Indentificacao.Ambiente = CType(Nfe.Configuracao.Hambiente, NfeAmbiente)

                ' On success the label reads, e.g., "Próximo Numero Nota Fiscal: 125 Série: 1"; on
                ' failure it is emptied.
                If Nfe.Indentificacao.ObterProximoNumeroNFe Then
                    lblStatusNumeroNota.Caption = "Próximo Numero Nota Fiscal: " & CStr(Nfe.Indentificacao.NumeroNotaFiscal) & " Série: " & CStr(Nfe.Indentificacao.NumeroSerie)
                Else
                    lblStatusNumeroNota.Caption = ""
                End If


                ' Only homologation recolours the caption dark red.
                If Nfe.Configuracao.Hambiente = NfeHambiente.HOMOLOGACAO Then
                    lblModeloDocumento.Caption = "NFE EM HOMOLOGAÇÃO"
                    lblModeloDocumento.Appearance.ForeColor = System.Drawing.Color.DarkRed
                Else
                    lblModeloDocumento.Caption = "NFE EM PRODUÇÃO"
                End If

            Catch ex As Exception
                ' Configuration and numbering errors are shown to the user here instead of being
                ' logged, and the outer Catch never sees them.
                Nfe = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Gw")
            End Try


            ' Nfe is released on both paths, so every call rebuilds the object and reloads the
            ' configuration.
            Nfe = Nothing

        Catch ex As Exception
            Call GravaErroGeral(CStr(Err.Number), Err.Description, ex)
        End Try
    End Sub

    Sub ConsultaDestinatario()

        Try

            ' Any text other than "CLIENTES" makes the search run over suppliers.
            If cmbCadastro.Text = "CLIENTES" Then
                ConfiguracaoSistema.SetorProcura.SetorProcura = SetorProcura.CADASTRO_CLIENTE
                ConfiguracaoSistema.SetorProcura.FormularioProcura = FormularioProcura.NFE_EMISSAO_DESTINATARIO
            Else
                ConfiguracaoSistema.SetorProcura.SetorProcura = SetorProcura.CADASTRO_FORNECEDORES
                ConfiguracaoSistema.SetorProcura.FormularioProcura = FormularioProcura.NFE_EMISSAO_DESTINATARIO
            End If


            ' ShowDialog blocks, so focus returns to the recipient code box only after the dialog
            ' closes.
            My.Forms.frm_procura_geral_novo.ShowDialog()
            txtCodigoDestinatario.Focus()



        Catch ex As Exception
            Call GravaErroGeral(CStr(Err.Number), Err.Description, ex)
        End Try

    End Sub

    Sub ConsultaProduto()

        Try

            ConfiguracaoSistema.SetorProcura.SetorProcura = SetorProcura.CADASTRO_PRODUTO
            ConfiguracaoSistema.SetorProcura.FormularioProcura = FormularioProcura.NFE_EMISSAO_PRODUTO
            ' For the product lookup, purchase price and stock columns are hidden and sale price
            ' is shown.
            ConfiguracaoSistema.SetorProcura.ColunasProduto.ExibirPrecoCompra = False
            ConfiguracaoSistema.SetorProcura.ColunasProduto.ExibirEstoque = False
            ConfiguracaoSistema.SetorProcura.ColunasProduto.ExibirPrecoVenda = True

            My.Forms.frm_procura_geral_novo.ShowDialog()
            txtCodigoProduto.Focus()

        Catch ex As Exception
            Call GravaErroGeral(CStr(Err.Number), Err.Description, ex)
        End Try

    End Sub


End Class
