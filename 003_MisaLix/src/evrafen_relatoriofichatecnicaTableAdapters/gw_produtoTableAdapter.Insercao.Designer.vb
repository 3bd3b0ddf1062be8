Option Strict Off
Option Explicit On

Namespace evrafen_relatoriofichatecnicaTableAdapters
    
    Partial Public Class gw_produtoTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert( _
                    ByVal p1 As Long,  _
                    ByVal p2 As String,  _
                    ByVal p3 As String,  _
                    ByVal p4 As String,  _
                    ByVal p5 As Double,  _
                    ByVal p6 As String,  _
                    ByVal p7 As String,  _
                    ByVal p8 As Double,  _
                    ByVal p9 As String,  _
                    ByVal p10 As Long,  _
                    ByVal p11 As Long,  _
                    ByVal p12 As Date,  _
                    ByVal p13 As Integer,  _
                    ByVal p14 As Long,  _
                    ByVal p15 As String,  _
                    ByVal p16 As Long,  _
                    ByVal p17 As Integer,  _
                    ByVal p18 As String,  _
                    ByVal p19 As String,  _
                    ByVal p20 As Integer,  _
                    ByVal p21 As Integer,  _
                    ByVal p22 As Integer,  _
                    ByVal p23 As Integer,  _
                    ByVal p24 As Integer,  _
                    ByVal p25 As Integer,  _
                    ByVal p26 As Integer,  _
                    ByVal p27 As Integer,  _
                    ByVal p28 As Integer,  _
                    ByVal p29 As Integer,  _
                    ByVal p30 As Integer,  _
                    ByVal p31 As String,  _
                    ByVal p32 As String,  _
                    ByVal p33 As String,  _
                    ByVal p34 As Double,  _
                    ByVal p35 As String,  _
                    ByVal p36 As Double,  _
                    ByVal p37 As Integer,  _
                    ByVal p38 As Double,  _
                    ByVal p39 As Double,  _
                    ByVal p40 As Double,  _
                    ByVal p41 As String,  _
                    ByVal p42 As String,  _
                    ByVal p43 As String,  _
                    ByVal p44 As String,  _
                    ByVal p45 As String,  _
                    ByVal p46 As String,  _
                    ByVal p47 As String,  _
                    ByVal p48 As String,  _
                    ByVal p49 As String,  _
                    ByVal p50 As Integer,  _
                    ByVal p51 As Double,  _
                    ByVal p52 As Double,  _
                    ByVal p53 As Integer,  _
                    ByVal p54 As Integer,  _
                    ByVal p55 As Integer,  _
                    ByVal p56 As String,  _
                    ByVal p57 As String,  _
                    ByVal p58 As Integer,  _
                    ByVal p59 As Integer,  _
                    ByVal p60 As Integer,  _
                    ByVal p61 As Integer,  _
                    ByVal p62 As Integer,  _
                    ByVal p63 As Integer,  _
                    ByVal p64 As Integer,  _
                    ByVal p65 As Integer,  _
                    ByVal p66 As Integer,  _
                    ByVal p67 As Integer,  _
                    ByVal p68 As Integer,  _
                    ByVal p69 As Integer,  _
                    ByVal p70 As Integer,  _
                    ByVal p71 As Integer,  _
                    ByVal p72 As Integer,  _
                    ByVal p73 As Integer,  _
                    ByVal p74 As Integer,  _
                    ByVal p75 As Integer,  _
                    ByVal p76 As Integer,  _
                    ByVal p77 As Integer,  _
                    ByVal p78 As Integer,  _
                    ByVal p79 As Integer,  _
                    ByVal p80 As Integer,  _
                    ByVal p81 As Integer,  _
                    ByVal p82 As Integer,  _
                    ByVal p83 As Integer,  _
                    ByVal p84 As Integer,  _
                    ByVal p85 As Integer,  _
                    ByVal p86 As Integer,  _
                    ByVal p87 As Integer,  _
                    ByVal p88 As Integer,  _
                    ByVal p89 As Integer,  _
                    ByVal p90 As Integer,  _
                    ByVal p91 As Integer,  _
                    ByVal p92 As Integer,  _
                    ByVal p93 As Integer,  _
                    ByVal p94 As Integer,  _
                    ByVal p95 As Double,  _
                    ByVal p96 As Double,  _
                    ByVal p97 As Double,  _
                    ByVal p98 As Integer,  _
                    ByVal p99 As Double,  _
                    ByVal p100 As Double,  _
                    ByVal p101 As Double,  _
                    ByVal p102 As Integer,  _
                    ByVal p103 As Double,  _
                    ByVal p104 As Double,  _
                    ByVal p105 As Double,  _
                    ByVal p106 As Integer,  _
                    ByVal p107 As Double,  _
                    ByVal p108 As Double,  _
                    ByVal p109 As Double,  _
                    ByVal p110 As Double,  _
                    ByVal p111 As Double,  _
                    ByVal p112 As String,  _
                    ByVal p113 As String,  _
                    ByVal p114 As String,  _
                    ByVal p115 As String,  _
                    ByVal p116 As String,  _
                    ByVal p117 As String,  _
                    ByVal p118 As String,  _
                    ByVal p119 As String,  _
                    ByVal p120 As Integer,  _
                    ByVal p121 As Long,  _
                    ByVal p122 As String,  _
                    ByVal p123 As String,  _
                    ByVal p124 As String,  _
                    ByVal p125 As String,  _
                    ByVal p126 As String,  _
                    ByVal p127 As String,  _
                    ByVal p128 As String,  _
                    ByVal p129 As String,  _
                    ByVal p130 As String,  _
                    ByVal p131 As String,  _
                    ByVal p132 As String,  _
                    ByVal p133 As Integer,  _
                    ByVal p134 As Integer,  _
                    ByVal p135 As Integer,  _
                    ByVal p136 As Integer,  _
                    ByVal p137 As String,  _
                    ByVal p138 As Double,  _
                    ByVal p139 As String,  _
                    ByVal p140 As String,  _
                    ByVal p141 As Integer,  _
                    ByVal p142 As Integer,  _
                    ByVal p143 As Long,  _
                    ByVal p144 As String,  _
                    ByVal p145 As Integer,  _
                    ByVal p146 As String,  _
                    ByVal p147 As String,  _
                    ByVal p148 As String) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(p1,Long)
            If (p2 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p2")
            Else
                Me.Adapter.InsertCommand.Parameters(1).Value = CType(p2,String)
            End If
            If (p3 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p3")
            Else
                Me.Adapter.InsertCommand.Parameters(2).Value = CType(p3,String)
            End If
            If (p4 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p4")
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(p4,String)
            End If
            Me.Adapter.InsertCommand.Parameters(4).Value = CType(p5,Double)
            If (p6 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p6")
            Else
                Me.Adapter.InsertCommand.Parameters(5).Value = CType(p6,String)
            End If
            If (p7 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p7")
            Else
                Me.Adapter.InsertCommand.Parameters(6).Value = CType(p7,String)
            End If
            Me.Adapter.InsertCommand.Parameters(7).Value = CType(p8,Double)
            If (p9 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p9")
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(p9,String)
            End If
            Me.Adapter.InsertCommand.Parameters(9).Value = CType(p10,Long)
            Me.Adapter.InsertCommand.Parameters(10).Value = CType(p11,Long)
            Me.Adapter.InsertCommand.Parameters(11).Value = CType(p12,Date)
            Me.Adapter.InsertCommand.Parameters(12).Value = CType(p13,Integer)
            Me.Adapter.InsertCommand.Parameters(13).Value = CType(p14,Long)
            If (p15 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p15")
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(p15,String)
            End If
            Me.Adapter.InsertCommand.Parameters(15).Value = CType(p16,Long)
            Me.Adapter.InsertCommand.Parameters(16).Value = CType(p17,Integer)
            If (p18 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p18")
            Else
                Me.Adapter.InsertCommand.Parameters(17).Value = CType(p18,String)
            End If
            If (p19 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p19")
            Else
                Me.Adapter.InsertCommand.Parameters(18).Value = CType(p19,String)
            End If
            Me.Adapter.InsertCommand.Parameters(19).Value = CType(p20,Integer)
            Me.Adapter.InsertCommand.Parameters(20).Value = CType(p21,Integer)
            Me.Adapter.InsertCommand.Parameters(21).Value = CType(p22,Integer)
            Me.Adapter.InsertCommand.Parameters(22).Value = CType(p23,Integer)
            Me.Adapter.InsertCommand.Parameters(23).Value = CType(p24,Integer)
            Me.Adapter.InsertCommand.Parameters(24).Value = CType(p25,Integer)
            Me.Adapter.InsertCommand.Parameters(25).Value = CType(p26,Integer)
            Me.Adapter.InsertCommand.Parameters(26).Value = CType(p27,Integer)
            Me.Adapter.InsertCommand.Parameters(27).Value = CType(p28,Integer)
            Me.Adapter.InsertCommand.Parameters(28).Value = CType(p29,Integer)
            Me.Adapter.InsertCommand.Parameters(29).Value = CType(p30,Integer)
            If (p31 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p31")
            Else
                Me.Adapter.InsertCommand.Parameters(30).Value = CType(p31,String)
            End If
            If (p32 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p32")
            Else
                Me.Adapter.InsertCommand.Parameters(31).Value = CType(p32,String)
            End If
            If (p33 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p33")
            Else
                Me.Adapter.InsertCommand.Parameters(32).Value = CType(p33,String)
            End If
            Me.Adapter.InsertCommand.Parameters(33).Value = CType(p34,Double)
            If (p35 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p35")
            Else
                Me.Adapter.InsertCommand.Parameters(34).Value = CType(p35,String)
            End If
            Me.Adapter.InsertCommand.Parameters(35).Value = CType(p36,Double)
            Me.Adapter.InsertCommand.Parameters(36).Value = CType(p37,Integer)
            Me.Adapter.InsertCommand.Parameters(37).Value = CType(p38,Double)
            Me.Adapter.InsertCommand.Parameters(38).Value = CType(p39,Double)
            Me.Adapter.InsertCommand.Parameters(39).Value = CType(p40,Double)
            If (p41 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p41")
            Else
                Me.Adapter.InsertCommand.Parameters(40).Value = CType(p41,String)
            End If
            If (p42 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p42")
            Else
                Me.Adapter.InsertCommand.Parameters(41).Value = CType(p42,String)
            End If
            If (p43 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p43")
            Else
                Me.Adapter.InsertCommand.Parameters(42).Value = CType(p43,String)
            End If
            If (p44 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p44")
            Else
                Me.Adapter.InsertCommand.Parameters(43).Value = CType(p44,String)
            End If
            If (p45 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p45")
            Else
                Me.Adapter.InsertCommand.Parameters(44).Value = CType(p45,String)
            End If
            If (p46 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p46")
            Else
                Me.Adapter.InsertCommand.Parameters(45).Value = CType(p46,String)
            End If
            If (p47 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p47")
            Else
                Me.Adapter.InsertCommand.Parameters(46).Value = CType(p47,String)
            End If
            If (p48 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p48")
            Else
                Me.Adapter.InsertCommand.Parameters(47).Value = CType(p48,String)
            End If
            If (p49 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p49")
            Else
                Me.Adapter.InsertCommand.Parameters(48).Value = CType(p49,String)
            End If
            Me.Adapter.InsertCommand.Parameters(49).Value = CType(p50,Integer)
            Me.Adapter.InsertCommand.Parameters(50).Value = CType(p51,Double)
            Me.Adapter.InsertCommand.Parameters(51).Value = CType(p52,Double)
            Me.Adapter.InsertCommand.Parameters(52).Value = CType(p53,Integer)
            Me.Adapter.InsertCommand.Parameters(53).Value = CType(p54,Integer)
            Me.Adapter.InsertCommand.Parameters(54).Value = CType(p55,Integer)
            If (p56 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p56")
            Else
                Me.Adapter.InsertCommand.Parameters(55).Value = CType(p56,String)
            End If
            If (p57 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p57")
            Else
                Me.Adapter.InsertCommand.Parameters(56).Value = CType(p57,String)
            End If
            Me.Adapter.InsertCommand.Parameters(57).Value = CType(p58,Integer)
            Me.Adapter.InsertCommand.Parameters(58).Value = CType(p59,Integer)
            Me.Adapter.InsertCommand.Parameters(59).Value = CType(p60,Integer)
            Me.Adapter.InsertCommand.Parameters(60).Value = CType(p61,Integer)
            Me.Adapter.InsertCommand.Parameters(61).Value = CType(p62,Integer)
            Me.Adapter.InsertCommand.Parameters(62).Value = CType(p63,Integer)
            Me.Adapter.InsertCommand.Parameters(63).Value = CType(p64,Integer)
            Me.Adapter.InsertCommand.Parameters(64).Value = CType(p65,Integer)
            Me.Adapter.InsertCommand.Parameters(65).Value = CType(p66,Integer)
            Me.Adapter.InsertCommand.Parameters(66).Value = CType(p67,Integer)
            Me.Adapter.InsertCommand.Parameters(67).Value = CType(p68,Integer)
            Me.Adapter.InsertCommand.Parameters(68).Value = CType(p69,Integer)
            Me.Adapter.InsertCommand.Parameters(69).Value = CType(p70,Integer)
            Me.Adapter.InsertCommand.Parameters(70).Value = CType(p71,Integer)
            Me.Adapter.InsertCommand.Parameters(71).Value = CType(p72,Integer)
            Me.Adapter.InsertCommand.Parameters(72).Value = CType(p73,Integer)
            Me.Adapter.InsertCommand.Parameters(73).Value = CType(p74,Integer)
            Me.Adapter.InsertCommand.Parameters(74).Value = CType(p75,Integer)
            Me.Adapter.InsertCommand.Parameters(75).Value = CType(p76,Integer)
            Me.Adapter.InsertCommand.Parameters(76).Value = CType(p77,Integer)
            Me.Adapter.InsertCommand.Parameters(77).Value = CType(p78,Integer)
            Me.Adapter.InsertCommand.Parameters(78).Value = CType(p79,Integer)
            Me.Adapter.InsertCommand.Parameters(79).Value = CType(p80,Integer)
            Me.Adapter.InsertCommand.Parameters(80).Value = CType(p81,Integer)
            Me.Adapter.InsertCommand.Parameters(81).Value = CType(p82,Integer)
            Me.Adapter.InsertCommand.Parameters(82).Value = CType(p83,Integer)
            Me.Adapter.InsertCommand.Parameters(83).Value = CType(p84,Integer)
            Me.Adapter.InsertCommand.Parameters(84).Value = CType(p85,Integer)
            Me.Adapter.InsertCommand.Parameters(85).Value = CType(p86,Integer)
            Me.Adapter.InsertCommand.Parameters(86).Value = CType(p87,Integer)
            Me.Adapter.InsertCommand.Parameters(87).Value = CType(p88,Integer)
            Me.Adapter.InsertCommand.Parameters(88).Value = CType(p89,Integer)
            Me.Adapter.InsertCommand.Parameters(89).Value = CType(p90,Integer)
            Me.Adapter.InsertCommand.Parameters(90).Value = CType(p91,Integer)
            Me.Adapter.InsertCommand.Parameters(91).Value = CType(p92,Integer)
            Me.Adapter.InsertCommand.Parameters(92).Value = CType(p93,Integer)
            Me.Adapter.InsertCommand.Parameters(93).Value = CType(p94,Integer)
            Me.Adapter.InsertCommand.Parameters(94).Value = CType(p95,Double)
            Me.Adapter.InsertCommand.Parameters(95).Value = CType(p96,Double)
            Me.Adapter.InsertCommand.Parameters(96).Value = CType(p97,Double)
            Me.Adapter.InsertCommand.Parameters(97).Value = CType(p98,Integer)
            Me.Adapter.InsertCommand.Parameters(98).Value = CType(p99,Double)
            Me.Adapter.InsertCommand.Parameters(99).Value = CType(p100,Double)
            Me.Adapter.InsertCommand.Parameters(100).Value = CType(p101,Double)
            Me.Adapter.InsertCommand.Parameters(101).Value = CType(p102,Integer)
            Me.Adapter.InsertCommand.Parameters(102).Value = CType(p103,Double)
            Me.Adapter.InsertCommand.Parameters(103).Value = CType(p104,Double)
            Me.Adapter.InsertCommand.Parameters(104).Value = CType(p105,Double)
            Me.Adapter.InsertCommand.Parameters(105).Value = CType(p106,Integer)
            Me.Adapter.InsertCommand.Parameters(106).Value = CType(p107,Double)
            Me.Adapter.InsertCommand.Parameters(107).Value = CType(p108,Double)
            Me.Adapter.InsertCommand.Parameters(108).Value = CType(p109,Double)
            Me.Adapter.InsertCommand.Parameters(109).Value = CType(p110,Double)
            Me.Adapter.InsertCommand.Parameters(110).Value = CType(p111,Double)
            If (p112 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p112")
            Else
                Me.Adapter.InsertCommand.Parameters(111).Value = CType(p112,String)
            End If
            If (p113 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p113")
            Else
                Me.Adapter.InsertCommand.Parameters(112).Value = CType(p113,String)
            End If
            If (p114 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p114")
            Else
                Me.Adapter.InsertCommand.Parameters(113).Value = CType(p114,String)
            End If
            If (p115 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p115")
            Else
                Me.Adapter.InsertCommand.Parameters(114).Value = CType(p115,String)
            End If
            If (p116 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p116")
            Else
                Me.Adapter.InsertCommand.Parameters(115).Value = CType(p116,String)
            End If
            If (p117 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p117")
            Else
                Me.Adapter.InsertCommand.Parameters(116).Value = CType(p117,String)
            End If
            If (p118 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p118")
            Else
                Me.Adapter.InsertCommand.Parameters(117).Value = CType(p118,String)
            End If
            If (p119 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p119")
            Else
                Me.Adapter.InsertCommand.Parameters(118).Value = CType(p119,String)
            End If
            Me.Adapter.InsertCommand.Parameters(119).Value = CType(p120,Integer)
            Me.Adapter.InsertCommand.Parameters(120).Value = CType(p121,Long)
            If (p122 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p122")
            Else
                Me.Adapter.InsertCommand.Parameters(121).Value = CType(p122,String)
            End If
            If (p123 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p123")
            Else
                Me.Adapter.InsertCommand.Parameters(122).Value = CType(p123,String)
            End If
            If (p124 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p124")
            Else
                Me.Adapter.InsertCommand.Parameters(123).Value = CType(p124,String)
            End If
            If (p125 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p125")
            Else
                Me.Adapter.InsertCommand.Parameters(124).Value = CType(p125,String)
            End If
            If (p126 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p126")
            Else
                Me.Adapter.InsertCommand.Parameters(125).Value = CType(p126,String)
            End If
            If (p127 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p127")
            Else
                Me.Adapter.InsertCommand.Parameters(126).Value = CType(p127,String)
            End If
            If (p128 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p128")
            Else
                Me.Adapter.InsertCommand.Parameters(127).Value = CType(p128,String)
            End If
            If (p129 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p129")
            Else
                Me.Adapter.InsertCommand.Parameters(128).Value = CType(p129,String)
            End If
            If (p130 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p130")
            Else
                Me.Adapter.InsertCommand.Parameters(129).Value = CType(p130,String)
            End If
            If (p131 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p131")
            Else
                Me.Adapter.InsertCommand.Parameters(130).Value = CType(p131,String)
            End If
            If (p132 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p132")
            Else
                Me.Adapter.InsertCommand.Parameters(131).Value = CType(p132,String)
            End If
            Me.Adapter.InsertCommand.Parameters(132).Value = CType(p133,Integer)
            Me.Adapter.InsertCommand.Parameters(133).Value = CType(p134,Integer)
            Me.Adapter.InsertCommand.Parameters(134).Value = CType(p135,Integer)
            Me.Adapter.InsertCommand.Parameters(135).Value = CType(p136,Integer)
            If (p137 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p137")
            Else
                Me.Adapter.InsertCommand.Parameters(136).Value = CType(p137,String)
            End If
            Me.Adapter.InsertCommand.Parameters(137).Value = CType(p138,Double)
            If (p139 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p139")
            Else
                Me.Adapter.InsertCommand.Parameters(138).Value = CType(p139,String)
            End If
            If (p140 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p140")
            Else
                Me.Adapter.InsertCommand.Parameters(139).Value = CType(p140,String)
            End If
            Me.Adapter.InsertCommand.Parameters(140).Value = CType(p141,Integer)
            Me.Adapter.InsertCommand.Parameters(141).Value = CType(p142,Integer)
            Me.Adapter.InsertCommand.Parameters(142).Value = CType(p143,Long)
            If (p144 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p144")
            Else
                Me.Adapter.InsertCommand.Parameters(143).Value = CType(p144,String)
            End If
            Me.Adapter.InsertCommand.Parameters(144).Value = CType(p145,Integer)
            If (p146 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p146")
            Else
                Me.Adapter.InsertCommand.Parameters(145).Value = CType(p146,String)
            End If
            If (p147 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p147")
            Else
                Me.Adapter.InsertCommand.Parameters(146).Value = CType(p147,String)
            End If
            If (p148 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p148")
            Else
                Me.Adapter.InsertCommand.Parameters(147).Value = CType(p148,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.InsertCommand.Connection.State
            If ((Me.Adapter.InsertCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.InsertCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.InsertCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.InsertCommand.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
