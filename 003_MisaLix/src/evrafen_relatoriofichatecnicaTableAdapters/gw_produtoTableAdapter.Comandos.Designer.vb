Namespace evrafen_relatoriofichatecnicaTableAdapters
    
    Partial Public Class gw_produtoTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.MySql.Data.MySqlClient.MySqlConnection()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.MySql.Data.MySqlClient.MySqlCommand(0) {}
            Me._commandCollection(0) = New Global.MySql.Data.MySqlClient.MySqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT `id`, `codigo`, `descricao`, `grupo`, `subgrupo`, `valor_venda`, `und_ve"& _ 
                "nda`, `tributo`, `alicota`, `impressao`, `idloja`, `numero_caixa`, `datahora`, `"& _ 
                "excluido`, `codigo_operador`, `nome_operador`, `tempo`, `montagem`, `obs_produto"& _ 
                "`, `caminho_img`, `loja_virtual`, `pizza`, `borda`, `meio`, `terco`, `quarto`, `"& _ 
                "fina`, `media`, `grossa`, `combo`, `atualizado`, `codigo_ncm`, `ean`, `cfop`, `p"& _ 
                "reco_compra`, `und_compra`, `fator_conversao`, `nao_visualizar`, `qtd_estoque_br"& _ 
                "uta`, `qtd_estoque_fator`, `qtd_estoque_minima`, `plano1_compras`, `plano2_compr"& _ 
                "as`, `plano3_compras`, `plano4_compras`, `plano1_vendas`, `plano2_vendas`, `plano"& _ 
                "3_vendas`, `plano4_vendas`, `cod_fornecedor`, `producao`, `media_undcompra`, `med"& _ 
                "ia_undvenda`, `servico`, `software_gw`, `servico_gw`, `ecf_iat`, `ecf_iptt`, `gw_"& _ 
                "mod_mesa`, `gw_qtd_mesa`, `gw_mod_cartao`, `gw_qtd_cartao`, `gw_mod_delivery`, `"& _ 
                "gw_qtd_delivery`, `gw_mod_balcao`, `gw_qtd_balcao`, `gw_mod_mt`, `gw_qtd_mt`, `gw"& _ 
                "_mod_tablet`, `gw_qtd_tablet`, `gw_mod_poswifi`, `gw_qtd_poswifi`, `gw_mod_gerpe"& _ 
                "dido`, `gw_qtd_gerpedido`, `gw_mod_gestolight`, `gw_qtd_gestolight`, `gw_mod_ges"& _ 
                "tofull`, `gw_qtd_gestofull`, `gw_mod_orcamento`, `gw_qtd_orcamento`, `gw_mod_supo"& _ 
                "rte`, `gw_qtd_suporte`, `gw_mod_reserva`, `gw_qtd_reserva`, `gw_mod_multempresa`"& _ 
                ", `gw_qtd_multempresa`, `gw_mod_mesalancamento`, `gw_qtd_mesalancamento`, `gw_mod"& _ 
                "_cartaolancamento`, `gw_qtd_cartaolancamento`, `gw_mod_deliverylancamento`, `gw_q"& _ 
                "td_deliverylancamento`, `gw_mod_consultapreco`, `gw_qtd_consultapreco`, `gw_ser_i"& _ 
                "nstalacao`, `gw_per_instalacaotecnico`, `gw_per_instalacaoconsultor`, `gw_per_ins"& _ 
                "talacaodemais`, `gw_ser_treinamento`, `gw_per_treinamentotecnico`, `gw_per_treina"& _ 
                "mentoconsultor`, `gw_per_treinamentodemais`, `gw_ser_aconpanhamento`, `gw_per_aco"& _ 
                "mpanhamentotecnico`, `gw_per_acompanhamentoconsultor`, `gw_per_acompanhamentodema"& _ 
                "is`, `gw_ser_consultoria`, `gw_per_consultoriatecnico`, `gw_per_consultoriaconsul"& _ 
                "tor`, `gw_per_consultoriademais`, `imposto_nacional`, `imposto_importado`, `desc"& _ 
                "ricao_ncm`, `origem_produto`, `cnpj_produtor`, `selo_controle`, `qtd_selo`, `grup"& _ 
                "o_fiscal`, `codigo_fiscal_servico`, `descricao_fiscal_servico`, `nao_controla_es"& _ 
                "toque`, `dias_vencimento`, `ipi_cst`, `ipi_codigo_classeenquadramento`, `ipi_cnpj"& _ 
                "produtos`, `ipi_codigoselo`, `ipi_qtdselo`, `ipi_codigoenquadramento`, `ext_ncm`,"& _ 
                " `cfop_dentro`, `cfop_fora`, `cst_entrada`, `cfop_entrada`, `cobrar_servico`, `gw"& _ 
                "_mod_gwfast`, `gw_qtd_gwfast`, `gw_cobrado`, `iss_codigo_fiscal_proprio`, `iss_al"& _ 
                "iquota`, `iss_icentivo_fiscal`, `iss_retido`, `qtd_bilheteiro`, `mod_bilheteiro`,"& _ 
                " `codigo_referencia`, `grupo_fiscal_nfe`, `produto_balanca`, `receita_produto`, `"& _ 
                "codigo_departamento`, `codigo_etiqueta` FROM `gw_produto`"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As evrafen_relatoriofichatecnica.gw_produtoDataTable) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.[Select], true)>  _
        Public Overloads Overridable Function GetData() As evrafen_relatoriofichatecnica.gw_produtoDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As evrafen_relatoriofichatecnica.gw_produtoDataTable = New evrafen_relatoriofichatecnica.gw_produtoDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As evrafen_relatoriofichatecnica.gw_produtoDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As evrafen_relatoriofichatecnica) As Integer
            Return Me.Adapter.Update(dataSet, "gw_produto")
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRow As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(New Global.System.Data.DataRow() {dataRow})
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataRows() As Global.System.Data.DataRow) As Integer
            Return Me.Adapter.Update(dataRows)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Delete, true)>  _
        Public Overloads Overridable Function Delete(ByVal p1 As Long, ByVal p2 As Long, ByVal p3 As String, ByVal p4 As String, ByVal p5 As String, ByVal p6 As Double, ByVal p7 As String, ByVal p8 As String, ByVal p9 As Double, ByVal p10 As String, ByVal p11 As Long, ByVal p12 As Long, ByVal p13 As Date, ByVal p14 As Integer, ByVal p15 As Long, ByVal p16 As String, ByVal p17 As Long, ByVal p18 As Integer, ByVal p19 As String, ByVal p20 As String, ByVal p21 As Integer, ByVal p22 As Integer, ByVal p23 As Integer, ByVal p24 As Integer, ByVal p25 As Integer, ByVal p26 As Integer, ByVal p27 As Integer, ByVal p28 As Integer, ByVal p29 As Integer, ByVal p30 As Integer, ByVal p31 As Integer, ByVal p32 As String, ByVal p33 As String, ByVal p34 As String, ByVal p35 As Double, ByVal p36 As String, ByVal p37 As Double, ByVal p38 As Integer, ByVal p39 As Double, ByVal p40 As Double, ByVal p41 As Double, ByVal p42 As String, ByVal p43 As String, ByVal p44 As String, ByVal p45 As String, ByVal p46 As String, ByVal p47 As String, ByVal p48 As String, ByVal p49 As String, ByVal p50 As String, ByVal p51 As Integer, ByVal p52 As Double, ByVal p53 As Double, ByVal p54 As Integer, ByVal p55 As Integer, ByVal p56 As Integer, ByVal p57 As String, ByVal p58 As String, ByVal p59 As Integer, ByVal p60 As Integer, ByVal p61 As Integer, ByVal p62 As Integer, ByVal p63 As Integer, ByVal p64 As Integer, ByVal p65 As Integer, ByVal p66 As Integer, ByVal p67 As Integer, ByVal p68 As Integer, ByVal p69 As Integer, ByVal p70 As Integer, ByVal p71 As Integer, ByVal p72 As Integer, ByVal p73 As Integer, ByVal p74 As Integer, ByVal p75 As Integer, ByVal p76 As Integer, ByVal p77 As Integer, ByVal p78 As Integer, ByVal p79 As Integer, ByVal p80 As Integer, ByVal p81 As Integer, ByVal p82 As Integer, ByVal p83 As Integer, ByVal p84 As Integer, ByVal p85 As Integer, ByVal p86 As Integer, ByVal p87 As Integer, ByVal p88 As Integer, ByVal p89 As Integer, ByVal p90 As Integer, ByVal p91 As Integer, ByVal p92 As Integer, ByVal p93 As Integer, ByVal p94 As Integer, ByVal p95 As Integer, ByVal p96 As Double, ByVal p97 As Double, ByVal p98 As Double, ByVal p99 As Integer, ByVal p100 As Double, ByVal p101 As Double, ByVal p102 As Double, ByVal p103 As Integer, ByVal p104 As Double, ByVal p105 As Double, ByVal p106 As Double, ByVal p107 As Integer, ByVal p108 As Double, ByVal p109 As Double, ByVal p110 As Double, ByVal p111 As Double, ByVal p112 As Double, ByVal p113 As String, ByVal p114 As String, ByVal p115 As String, ByVal p116 As String, ByVal p117 As String, ByVal p118 As String, ByVal p119 As String, ByVal p120 As String, ByVal p121 As Integer, ByVal p122 As Long, ByVal p123 As String, ByVal p124 As String, ByVal p125 As String, ByVal p126 As String, ByVal p127 As String, ByVal p128 As String, ByVal p129 As String, ByVal p130 As String, ByVal p131 As String, ByVal p132 As String, ByVal p133 As String, ByVal p134 As Integer, ByVal p135 As Integer, ByVal p136 As Integer, ByVal p137 As Integer, ByVal p138 As String, ByVal p139 As Double, ByVal p140 As String, ByVal p141 As String, ByVal p142 As Integer, ByVal p143 As Integer, ByVal p144 As Long, ByVal p145 As String, ByVal p146 As Integer, ByVal p147 As String, ByVal p148 As String, ByVal p149 As String) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(p1,Long)
            Me.Adapter.DeleteCommand.Parameters(1).Value = CType(p2,Long)
            If (p3 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p3")
            Else
                Me.Adapter.DeleteCommand.Parameters(2).Value = CType(p3,String)
            End If
            If (p4 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p4")
            Else
                Me.Adapter.DeleteCommand.Parameters(3).Value = CType(p4,String)
            End If
            If (p5 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p5")
            Else
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(p5,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(5).Value = CType(p6,Double)
            If (p7 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p7")
            Else
                Me.Adapter.DeleteCommand.Parameters(6).Value = CType(p7,String)
            End If
            If (p8 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p8")
            Else
                Me.Adapter.DeleteCommand.Parameters(7).Value = CType(p8,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(8).Value = CType(p9,Double)
            If (p10 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p10")
            Else
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(p10,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(10).Value = CType(p11,Long)
            Me.Adapter.DeleteCommand.Parameters(11).Value = CType(p12,Long)
            Me.Adapter.DeleteCommand.Parameters(12).Value = CType(p13,Date)
            Me.Adapter.DeleteCommand.Parameters(13).Value = CType(p14,Integer)
            Me.Adapter.DeleteCommand.Parameters(14).Value = CType(p15,Long)
            If (p16 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p16")
            Else
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(p16,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(16).Value = CType(p17,Long)
            Me.Adapter.DeleteCommand.Parameters(17).Value = CType(p18,Integer)
            If (p19 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p19")
            Else
                Me.Adapter.DeleteCommand.Parameters(18).Value = CType(p19,String)
            End If
            If (p20 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p20")
            Else
                Me.Adapter.DeleteCommand.Parameters(19).Value = CType(p20,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(20).Value = CType(p21,Integer)
            Me.Adapter.DeleteCommand.Parameters(21).Value = CType(p22,Integer)
            Me.Adapter.DeleteCommand.Parameters(22).Value = CType(p23,Integer)
            Me.Adapter.DeleteCommand.Parameters(23).Value = CType(p24,Integer)
            Me.Adapter.DeleteCommand.Parameters(24).Value = CType(p25,Integer)
            Me.Adapter.DeleteCommand.Parameters(25).Value = CType(p26,Integer)
            Me.Adapter.DeleteCommand.Parameters(26).Value = CType(p27,Integer)
            Me.Adapter.DeleteCommand.Parameters(27).Value = CType(p28,Integer)
            Me.Adapter.DeleteCommand.Parameters(28).Value = CType(p29,Integer)
            Me.Adapter.DeleteCommand.Parameters(29).Value = CType(p30,Integer)
            Me.Adapter.DeleteCommand.Parameters(30).Value = CType(p31,Integer)
            If (p32 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p32")
            Else
                Me.Adapter.DeleteCommand.Parameters(31).Value = CType(p32,String)
            End If
            If (p33 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p33")
            Else
                Me.Adapter.DeleteCommand.Parameters(32).Value = CType(p33,String)
            End If
            If (p34 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p34")
            Else
                Me.Adapter.DeleteCommand.Parameters(33).Value = CType(p34,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(34).Value = CType(p35,Double)
            If (p36 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p36")
            Else
                Me.Adapter.DeleteCommand.Parameters(35).Value = CType(p36,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(36).Value = CType(p37,Double)
            Me.Adapter.DeleteCommand.Parameters(37).Value = CType(p38,Integer)
            Me.Adapter.DeleteCommand.Parameters(38).Value = CType(p39,Double)
            Me.Adapter.DeleteCommand.Parameters(39).Value = CType(p40,Double)
            Me.Adapter.DeleteCommand.Parameters(40).Value = CType(p41,Double)
            If (p42 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p42")
            Else
                Me.Adapter.DeleteCommand.Parameters(41).Value = CType(p42,String)
            End If
            If (p43 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p43")
            Else
                Me.Adapter.DeleteCommand.Parameters(42).Value = CType(p43,String)
            End If
            If (p44 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p44")
            Else
                Me.Adapter.DeleteCommand.Parameters(43).Value = CType(p44,String)
            End If
            If (p45 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p45")
            Else
                Me.Adapter.DeleteCommand.Parameters(44).Value = CType(p45,String)
            End If
            If (p46 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p46")
            Else
                Me.Adapter.DeleteCommand.Parameters(45).Value = CType(p46,String)
            End If
            If (p47 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p47")
            Else
                Me.Adapter.DeleteCommand.Parameters(46).Value = CType(p47,String)
            End If
            If (p48 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p48")
            Else
                Me.Adapter.DeleteCommand.Parameters(47).Value = CType(p48,String)
            End If
            If (p49 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p49")
            Else
                Me.Adapter.DeleteCommand.Parameters(48).Value = CType(p49,String)
            End If
            If (p50 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p50")
            Else
                Me.Adapter.DeleteCommand.Parameters(49).Value = CType(p50,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(50).Value = CType(p51,Integer)
            Me.Adapter.DeleteCommand.Parameters(51).Value = CType(p52,Double)
            Me.Adapter.DeleteCommand.Parameters(52).Value = CType(p53,Double)
            Me.Adapter.DeleteCommand.Parameters(53).Value = CType(p54,Integer)
            Me.Adapter.DeleteCommand.Parameters(54).Value = CType(p55,Integer)
            Me.Adapter.DeleteCommand.Parameters(55).Value = CType(p56,Integer)
            If (p57 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p57")
            Else
                Me.Adapter.DeleteCommand.Parameters(56).Value = CType(p57,String)
            End If
            If (p58 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p58")
            Else
                Me.Adapter.DeleteCommand.Parameters(57).Value = CType(p58,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(58).Value = CType(p59,Integer)
            Me.Adapter.DeleteCommand.Parameters(59).Value = CType(p60,Integer)
            Me.Adapter.DeleteCommand.Parameters(60).Value = CType(p61,Integer)
            Me.Adapter.DeleteCommand.Parameters(61).Value = CType(p62,Integer)
            Me.Adapter.DeleteCommand.Parameters(62).Value = CType(p63,Integer)
            Me.Adapter.DeleteCommand.Parameters(63).Value = CType(p64,Integer)
            Me.Adapter.DeleteCommand.Parameters(64).Value = CType(p65,Integer)
            Me.Adapter.DeleteCommand.Parameters(65).Value = CType(p66,Integer)
            Me.Adapter.DeleteCommand.Parameters(66).Value = CType(p67,Integer)
            Me.Adapter.DeleteCommand.Parameters(67).Value = CType(p68,Integer)
            Me.Adapter.DeleteCommand.Parameters(68).Value = CType(p69,Integer)
            Me.Adapter.DeleteCommand.Parameters(69).Value = CType(p70,Integer)
            Me.Adapter.DeleteCommand.Parameters(70).Value = CType(p71,Integer)
            Me.Adapter.DeleteCommand.Parameters(71).Value = CType(p72,Integer)
            Me.Adapter.DeleteCommand.Parameters(72).Value = CType(p73,Integer)
            Me.Adapter.DeleteCommand.Parameters(73).Value = CType(p74,Integer)
            Me.Adapter.DeleteCommand.Parameters(74).Value = CType(p75,Integer)
            Me.Adapter.DeleteCommand.Parameters(75).Value = CType(p76,Integer)
            Me.Adapter.DeleteCommand.Parameters(76).Value = CType(p77,Integer)
            Me.Adapter.DeleteCommand.Parameters(77).Value = CType(p78,Integer)
            Me.Adapter.DeleteCommand.Parameters(78).Value = CType(p79,Integer)
            Me.Adapter.DeleteCommand.Parameters(79).Value = CType(p80,Integer)
            Me.Adapter.DeleteCommand.Parameters(80).Value = CType(p81,Integer)
            Me.Adapter.DeleteCommand.Parameters(81).Value = CType(p82,Integer)
            Me.Adapter.DeleteCommand.Parameters(82).Value = CType(p83,Integer)
            Me.Adapter.DeleteCommand.Parameters(83).Value = CType(p84,Integer)
            Me.Adapter.DeleteCommand.Parameters(84).Value = CType(p85,Integer)
            Me.Adapter.DeleteCommand.Parameters(85).Value = CType(p86,Integer)
            Me.Adapter.DeleteCommand.Parameters(86).Value = CType(p87,Integer)
            Me.Adapter.DeleteCommand.Parameters(87).Value = CType(p88,Integer)
            Me.Adapter.DeleteCommand.Parameters(88).Value = CType(p89,Integer)
            Me.Adapter.DeleteCommand.Parameters(89).Value = CType(p90,Integer)
            Me.Adapter.DeleteCommand.Parameters(90).Value = CType(p91,Integer)
            Me.Adapter.DeleteCommand.Parameters(91).Value = CType(p92,Integer)
            Me.Adapter.DeleteCommand.Parameters(92).Value = CType(p93,Integer)
            Me.Adapter.DeleteCommand.Parameters(93).Value = CType(p94,Integer)
            Me.Adapter.DeleteCommand.Parameters(94).Value = CType(p95,Integer)
            Me.Adapter.DeleteCommand.Parameters(95).Value = CType(p96,Double)
            Me.Adapter.DeleteCommand.Parameters(96).Value = CType(p97,Double)
            Me.Adapter.DeleteCommand.Parameters(97).Value = CType(p98,Double)
            Me.Adapter.DeleteCommand.Parameters(98).Value = CType(p99,Integer)
            Me.Adapter.DeleteCommand.Parameters(99).Value = CType(p100,Double)
            Me.Adapter.DeleteCommand.Parameters(100).Value = CType(p101,Double)
            Me.Adapter.DeleteCommand.Parameters(101).Value = CType(p102,Double)
            Me.Adapter.DeleteCommand.Parameters(102).Value = CType(p103,Integer)
            Me.Adapter.DeleteCommand.Parameters(103).Value = CType(p104,Double)
            Me.Adapter.DeleteCommand.Parameters(104).Value = CType(p105,Double)
            Me.Adapter.DeleteCommand.Parameters(105).Value = CType(p106,Double)
            Me.Adapter.DeleteCommand.Parameters(106).Value = CType(p107,Integer)
            Me.Adapter.DeleteCommand.Parameters(107).Value = CType(p108,Double)
            Me.Adapter.DeleteCommand.Parameters(108).Value = CType(p109,Double)
            Me.Adapter.DeleteCommand.Parameters(109).Value = CType(p110,Double)
            Me.Adapter.DeleteCommand.Parameters(110).Value = CType(p111,Double)
            Me.Adapter.DeleteCommand.Parameters(111).Value = CType(p112,Double)
            If (p113 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p113")
            Else
                Me.Adapter.DeleteCommand.Parameters(112).Value = CType(p113,String)
            End If
            If (p114 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p114")
            Else
                Me.Adapter.DeleteCommand.Parameters(113).Value = CType(p114,String)
            End If
            If (p115 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p115")
            Else
                Me.Adapter.DeleteCommand.Parameters(114).Value = CType(p115,String)
            End If
            If (p116 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p116")
            Else
                Me.Adapter.DeleteCommand.Parameters(115).Value = CType(p116,String)
            End If
            If (p117 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p117")
            Else
                Me.Adapter.DeleteCommand.Parameters(116).Value = CType(p117,String)
            End If
            If (p118 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p118")
            Else
                Me.Adapter.DeleteCommand.Parameters(117).Value = CType(p118,String)
            End If
            If (p119 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p119")
            Else
                Me.Adapter.DeleteCommand.Parameters(118).Value = CType(p119,String)
            End If
            If (p120 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p120")
            Else
                Me.Adapter.DeleteCommand.Parameters(119).Value = CType(p120,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(120).Value = CType(p121,Integer)
            Me.Adapter.DeleteCommand.Parameters(121).Value = CType(p122,Long)
            If (p123 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p123")
            Else
                Me.Adapter.DeleteCommand.Parameters(122).Value = CType(p123,String)
            End If
            If (p124 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p124")
            Else
                Me.Adapter.DeleteCommand.Parameters(123).Value = CType(p124,String)
            End If
            If (p125 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p125")
            Else
                Me.Adapter.DeleteCommand.Parameters(124).Value = CType(p125,String)
            End If
            If (p126 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p126")
            Else
                Me.Adapter.DeleteCommand.Parameters(125).Value = CType(p126,String)
            End If
            If (p127 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p127")
            Else
                Me.Adapter.DeleteCommand.Parameters(126).Value = CType(p127,String)
            End If
            If (p128 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p128")
            Else
                Me.Adapter.DeleteCommand.Parameters(127).Value = CType(p128,String)
            End If
            If (p129 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p129")
            Else
                Me.Adapter.DeleteCommand.Parameters(128).Value = CType(p129,String)
            End If
            If (p130 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p130")
            Else
                Me.Adapter.DeleteCommand.Parameters(129).Value = CType(p130,String)
            End If
            If (p131 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p131")
            Else
                Me.Adapter.DeleteCommand.Parameters(130).Value = CType(p131,String)
            End If
            If (p132 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p132")
            Else
                Me.Adapter.DeleteCommand.Parameters(131).Value = CType(p132,String)
            End If
            If (p133 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p133")
            Else
                Me.Adapter.DeleteCommand.Parameters(132).Value = CType(p133,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(133).Value = CType(p134,Integer)
            Me.Adapter.DeleteCommand.Parameters(134).Value = CType(p135,Integer)
            Me.Adapter.DeleteCommand.Parameters(135).Value = CType(p136,Integer)
            Me.Adapter.DeleteCommand.Parameters(136).Value = CType(p137,Integer)
            If (p138 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p138")
            Else
                Me.Adapter.DeleteCommand.Parameters(137).Value = CType(p138,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(138).Value = CType(p139,Double)
            If (p140 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p140")
            Else
                Me.Adapter.DeleteCommand.Parameters(139).Value = CType(p140,String)
            End If
            If (p141 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p141")
            Else
                Me.Adapter.DeleteCommand.Parameters(140).Value = CType(p141,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(141).Value = CType(p142,Integer)
            Me.Adapter.DeleteCommand.Parameters(142).Value = CType(p143,Integer)
            Me.Adapter.DeleteCommand.Parameters(143).Value = CType(p144,Long)
            If (p145 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p145")
            Else
                Me.Adapter.DeleteCommand.Parameters(144).Value = CType(p145,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(145).Value = CType(p146,Integer)
            If (p147 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p147")
            Else
                Me.Adapter.DeleteCommand.Parameters(146).Value = CType(p147,String)
            End If
            If (p148 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p148")
            Else
                Me.Adapter.DeleteCommand.Parameters(147).Value = CType(p148,String)
            End If
            If (p149 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p149")
            Else
                Me.Adapter.DeleteCommand.Parameters(148).Value = CType(p149,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.DeleteCommand.Connection.State
            If ((Me.Adapter.DeleteCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.DeleteCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.DeleteCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.DeleteCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
