' Computes the interstate ICMS split for one product line and stores it in gw_nota_icms_inter.
' GravaImposto reads the rate settings for the product's category from gw_produto_imposto and
' turns their descriptive labels into numeric rates. From ValorBC it then derives the fund,
' destination and sender amounts. It saves them with a find-or-insert step on the store, control
' number and product code, then one update by id. The values written come from local variables
' computed during the call.
Imports MySql.Data.MySqlClient
Public Class cls_icms_interestadual
    Property ValorBC As Double
    Property Categoria As String
    Property DescricaoProduto As String
    Property IdLojaCadastro As Double
    Property CodigoProduto As Double
    Property DataEmissao As DateTime
    Property NumeroOrcamento As Double
    Property NumeroControle As Double
    Property vICMSUFRemet As Double
    Property vICMSUFDest As Double
    Property vFCPUFDest As Double
    Property pICMSInterPart As Double
    Property pICMSInter As Double
    Property pICMSUFDest As Double
    Property pFCPUFDest As Double
    Property vBCUFDest As Double

    Public Sub GravaImposto()
        Dim dt As New DataTable
        Dim dt1 As New DataTable
        Dim id As Double = 0
        Try

            Dim aliq_interestadual_diferencial As Double = 0
            Dim aliq_interestadual_destino As Double = 0
            Dim aliq_interestadual_envolvidas As Double = 0
            Dim aliq_interestadual_provisoria As Double = 0
            Dim aliq_fcp_uforigem As Double = 0
            Dim valor_fcp_uf_destino As Double = 0
            Dim valor_icms_uf_destino As Double = 0
            Dim valor_icms_uf_remetente As Double = 0


            ' Only the first non-deleted settings row for this store and category is used. If
            ' there is none, the save stops with an exception before anything is written.
            dt1 = RealizaConecaoMysqlDataTable("select * from gw_produto_imposto where excluido=0 and idloja='" & _idLojaCadastro & "' and categoria='" & MySqlHelper.EscapeString(If(_categoria, "")) & "'")
            If dt1.Rows.Count <= 0 Then
                Throw New Exception("Categoria do grupo de impostos não encontrada: " & _categoria)
            Else
                ' Assigning the column to a Double converts it implicitly, so a null or
                ' non-numeric value there fails the conversion and aborts the save.
                aliq_interestadual_destino = dt1.Rows(0)("interestadual_aliquota_destino")

                'definindo o valor de aliq_interestadual_envolvidas
                Select Case dt1.Rows(0)("interestadual_aliquota_envolvidas")
                    Case "4% alíquota interestadual para produtos importados"
                        aliq_interestadual_envolvidas = 4
                    Case "7% para os Estados de origem do Sul e Sudeste (exceto ES),destinado para os Estados do Norte, Nordeste, Centro-Oeste e Espírito Santo"
                        aliq_interestadual_envolvidas = 7
                    Case "12% para os demais casos"
                        aliq_interestadual_envolvidas = 12
                    Case Else
                        Throw New Exception("Grupo de aliquotas não homologada")

                End Select
                'definindo o valor de aliq_interestadual_provisoria
                Select Case dt1.Rows(0)("interestadual_aliquota_provisoria")
                    Case "40% em 2016"
                        aliq_interestadual_provisoria = 40
                    Case "60% em 2017"
                        aliq_interestadual_provisoria = 60
                    Case "80% em 2018"
                        aliq_interestadual_provisoria = 80
                    Case "100% a partir de 2019"
                        aliq_interestadual_provisoria = 100
                    Case Else
                        Throw New Exception("Grupo aliquota provisória não homologada!")

                End Select

                'DIREFENCA ENTRE INTERNESTADUAL E OPRIGEM
                aliq_interestadual_diferencial = aliq_interestadual_destino - aliq_interestadual_envolvidas

                aliq_fcp_uforigem = dt1.Rows(0)("interestadual_fcp_aliquota")

                'calculos
                valor_fcp_uf_destino = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(_valorBC, aliq_fcp_uforigem))
                ' The differential's share of ValorBC, rounded through
                ' FormataMoedaBrasil2CasasDecimais, is the amount then split between destination
                ' and sender by the provisional percentage.
                Dim base_interestadual As Double = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(_valorBC, aliq_interestadual_diferencial))
                Dim base_calculo_icms_interestadual As Double = FormataMoedaBrasil2CasasDecimais(CalculaPorcentagemValorReal(base_interestadual, aliq_interestadual_provisoria))
                valor_icms_uf_destino = base_calculo_icms_interestadual
                ' The sender portion is the remainder, not a separate percentage, so the
                ' destination and sender parts add back to base_interestadual.
                valor_icms_uf_remetente = base_interestadual - base_calculo_icms_interestadual


            End If
            'se o icms ainda nao existir grava imposto,se nao atualiza o imposto
            dt = RealizaConecaoMysqlDataTable("select id from gw_nota_icms_inter where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")
            If dt.Rows.Count > 0 Then
                id = dt.Rows(0)("id")
            Else
                'CASO O ICMS AINDA NAO TENHA SIDO CADASTRADO,ANTES DO UPDATE,FAZ UM INSERT
                RealizaConecaoMysqlDataTable("insert into gw_nota_icms_inter (idloja,numero_caixa,codigo_operador,nome_operador,numero_controle,codigo_produto) values ('" & _
                                             _idLojaCadastro & "','" & _
                                             MySqlHelper.EscapeString(If(NumeroCaixa, "")) & "','" & _
                                             MySqlHelper.EscapeString(If(CodigoUsuarioAbertura, "")) & "','" & _
                                             MySqlHelper.EscapeString(If(NomeUsuarioAbertura, "")) & "','" & _
                                             _numeroControle & "','" & _
                                             CodigoProduto & "')")
                'DEPOIS FAZ UM SELECT PARA PEGAR O ID GERADO
                dt = RealizaConecaoMysqlDataTable("select id from gw_nota_icms_inter where excluido=0 and idloja='" & _idLojaCadastro & "' and numero_controle='" & _numeroControle & "' and codigo_produto='" & _codigoProduto & "'")
                If dt.Rows.Count > 0 Then
                    id = dt.Rows(0)("id")
                Else
                    ' When the newly inserted row still cannot be found, the save stops here with
                    ' only the skeleton row written.
                    Throw New Exception("Não foi possível selecionar o imposto do icms,operação cancelada!")
                End If
            End If

            'se chegou aqui é porque já tem um id para dar update
            RealizaConecaoMysqlDataTable("update gw_nota_icms_inter set datahora='" & ObterDataHoraPadraoMysql() & _
                    "',data_base='" & FormataDataMysql(_dataEmissao) & _
                                         "',numero_orcamento='" & _numeroOrcamento & _
                                         "',codigo_produto='" & _codigoProduto & _
                                         "',descricao='" & MySqlHelper.EscapeString(If(_descricaoProduto, "")) & _
                "',vBCUFDest='" & FormataMoedaMysql(_valorBC) & _
                "',pFCPUFDest='" & FormataMoedaMysql(aliq_fcp_uforigem) & _
                "',pICMSUFDest='" & FormataMoedaMysql(aliq_interestadual_destino) & _
                "',pICMSInter='" & FormataMoedaMysql(aliq_interestadual_envolvidas) & _
                "',pICMSInterPart='" & FormataMoedaMysql(aliq_interestadual_provisoria) & _
                "',vFCPUFDest='" & FormataMoedaMysql(valor_fcp_uf_destino) & _
                "',vICMSUFDest='" & FormataMoedaMysql(valor_icms_uf_destino) & _
                "',vICMSUFRemet='" & FormataMoedaMysql(valor_icms_uf_remetente) & _
                "' where id='" & id & "'")

        Catch ex As Exception
            ' Only the message survives the rewrap, so callers cannot tell settings errors from
            ' database errors by exception type.
            Throw New Exception(ex.Message)
        End Try

    End Sub
End Class
