Option Strict Off
Option Explicit On

Namespace evrafen_relatoriofichatecnicaTableAdapters
    
    Partial Public Class gw_produtoTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update( _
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
                    ByVal p148 As String,  _
                    ByVal p149 As Long,  _
                    ByVal p150 As Long,  _
                    ByVal p151 As String,  _
                    ByVal p152 As String,  _
                    ByVal p153 As String,  _
                    ByVal p154 As Double,  _
                    ByVal p155 As String,  _
                    ByVal p156 As String,  _
                    ByVal p157 As Double,  _
                    ByVal p158 As String,  _
                    ByVal p159 As Long,  _
                    ByVal p160 As Long,  _
                    ByVal p161 As Date,  _
                    ByVal p162 As Integer,  _
                    ByVal p163 As Long,  _
                    ByVal p164 As String,  _
                    ByVal p165 As Long,  _
                    ByVal p166 As Integer,  _
                    ByVal p167 As String,  _
                    ByVal p168 As String,  _
                    ByVal p169 As Integer,  _
                    ByVal p170 As Integer,  _
                    ByVal p171 As Integer,  _
                    ByVal p172 As Integer,  _
                    ByVal p173 As Integer,  _
                    ByVal p174 As Integer,  _
                    ByVal p175 As Integer,  _
                    ByVal p176 As Integer,  _
                    ByVal p177 As Integer,  _
                    ByVal p178 As Integer,  _
                    ByVal p179 As Integer,  _
                    ByVal p180 As String,  _
                    ByVal p181 As String,  _
                    ByVal p182 As String,  _
                    ByVal p183 As Double,  _
                    ByVal p184 As String,  _
                    ByVal p185 As Double,  _
                    ByVal p186 As Integer,  _
                    ByVal p187 As Double,  _
                    ByVal p188 As Double,  _
                    ByVal p189 As Double,  _
                    ByVal p190 As String,  _
                    ByVal p191 As String,  _
                    ByVal p192 As String,  _
                    ByVal p193 As String,  _
                    ByVal p194 As String,  _
                    ByVal p195 As String,  _
                    ByVal p196 As String,  _
                    ByVal p197 As String,  _
                    ByVal p198 As String,  _
                    ByVal p199 As Integer,  _
                    ByVal p200 As Double,  _
                    ByVal p201 As Double,  _
                    ByVal p202 As Integer,  _
                    ByVal p203 As Integer,  _
                    ByVal p204 As Integer,  _
                    ByVal p205 As String,  _
                    ByVal p206 As String,  _
                    ByVal p207 As Integer,  _
                    ByVal p208 As Integer,  _
                    ByVal p209 As Integer,  _
                    ByVal p210 As Integer,  _
                    ByVal p211 As Integer,  _
                    ByVal p212 As Integer,  _
                    ByVal p213 As Integer,  _
                    ByVal p214 As Integer,  _
                    ByVal p215 As Integer,  _
                    ByVal p216 As Integer,  _
                    ByVal p217 As Integer,  _
                    ByVal p218 As Integer,  _
                    ByVal p219 As Integer,  _
                    ByVal p220 As Integer,  _
                    ByVal p221 As Integer,  _
                    ByVal p222 As Integer,  _
                    ByVal p223 As Integer,  _
                    ByVal p224 As Integer,  _
                    ByVal p225 As Integer,  _
                    ByVal p226 As Integer,  _
                    ByVal p227 As Integer,  _
                    ByVal p228 As Integer,  _
                    ByVal p229 As Integer,  _
                    ByVal p230 As Integer,  _
                    ByVal p231 As Integer,  _
                    ByVal p232 As Integer,  _
                    ByVal p233 As Integer,  _
                    ByVal p234 As Integer,  _
                    ByVal p235 As Integer,  _
                    ByVal p236 As Integer,  _
                    ByVal p237 As Integer,  _
                    ByVal p238 As Integer,  _
                    ByVal p239 As Integer,  _
                    ByVal p240 As Integer,  _
                    ByVal p241 As Integer,  _
                    ByVal p242 As Integer,  _
                    ByVal p243 As Integer,  _
                    ByVal p244 As Double,  _
                    ByVal p245 As Double,  _
                    ByVal p246 As Double,  _
                    ByVal p247 As Integer,  _
                    ByVal p248 As Double,  _
                    ByVal p249 As Double,  _
                    ByVal p250 As Double,  _
                    ByVal p251 As Integer,  _
                    ByVal p252 As Double,  _
                    ByVal p253 As Double,  _
                    ByVal p254 As Double,  _
                    ByVal p255 As Integer,  _
                    ByVal p256 As Double,  _
                    ByVal p257 As Double,  _
                    ByVal p258 As Double,  _
                    ByVal p259 As Double,  _
                    ByVal p260 As Double,  _
                    ByVal p261 As String,  _
                    ByVal p262 As String,  _
                    ByVal p263 As String,  _
                    ByVal p264 As String,  _
                    ByVal p265 As String,  _
                    ByVal p266 As String,  _
                    ByVal p267 As String,  _
                    ByVal p268 As String,  _
                    ByVal p269 As Integer,  _
                    ByVal p270 As Long,  _
                    ByVal p271 As String,  _
                    ByVal p272 As String,  _
                    ByVal p273 As String,  _
                    ByVal p274 As String,  _
                    ByVal p275 As String,  _
                    ByVal p276 As String,  _
                    ByVal p277 As String,  _
                    ByVal p278 As String,  _
                    ByVal p279 As String,  _
                    ByVal p280 As String,  _
                    ByVal p281 As String,  _
                    ByVal p282 As Integer,  _
                    ByVal p283 As Integer,  _
                    ByVal p284 As Integer,  _
                    ByVal p285 As Integer,  _
                    ByVal p286 As String,  _
                    ByVal p287 As Double,  _
                    ByVal p288 As String,  _
                    ByVal p289 As String,  _
                    ByVal p290 As Integer,  _
                    ByVal p291 As Integer,  _
                    ByVal p292 As Long,  _
                    ByVal p293 As String,  _
                    ByVal p294 As Integer,  _
                    ByVal p295 As String,  _
                    ByVal p296 As String,  _
                    ByVal p297 As String) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(p1,Long)
            If (p2 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p2")
            Else
                Me.Adapter.UpdateCommand.Parameters(1).Value = CType(p2,String)
            End If
            If (p3 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p3")
            Else
                Me.Adapter.UpdateCommand.Parameters(2).Value = CType(p3,String)
            End If
            If (p4 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p4")
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(p4,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(4).Value = CType(p5,Double)
            If (p6 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p6")
            Else
                Me.Adapter.UpdateCommand.Parameters(5).Value = CType(p6,String)
            End If
            If (p7 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p7")
            Else
                Me.Adapter.UpdateCommand.Parameters(6).Value = CType(p7,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(7).Value = CType(p8,Double)
            If (p9 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p9")
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(p9,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(9).Value = CType(p10,Long)
            Me.Adapter.UpdateCommand.Parameters(10).Value = CType(p11,Long)
            Me.Adapter.UpdateCommand.Parameters(11).Value = CType(p12,Date)
            Me.Adapter.UpdateCommand.Parameters(12).Value = CType(p13,Integer)
            Me.Adapter.UpdateCommand.Parameters(13).Value = CType(p14,Long)
            If (p15 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p15")
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(p15,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(15).Value = CType(p16,Long)
            Me.Adapter.UpdateCommand.Parameters(16).Value = CType(p17,Integer)
            If (p18 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p18")
            Else
                Me.Adapter.UpdateCommand.Parameters(17).Value = CType(p18,String)
            End If
            If (p19 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p19")
            Else
                Me.Adapter.UpdateCommand.Parameters(18).Value = CType(p19,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(19).Value = CType(p20,Integer)
            Me.Adapter.UpdateCommand.Parameters(20).Value = CType(p21,Integer)
            Me.Adapter.UpdateCommand.Parameters(21).Value = CType(p22,Integer)
            Me.Adapter.UpdateCommand.Parameters(22).Value = CType(p23,Integer)
            Me.Adapter.UpdateCommand.Parameters(23).Value = CType(p24,Integer)
            Me.Adapter.UpdateCommand.Parameters(24).Value = CType(p25,Integer)
            Me.Adapter.UpdateCommand.Parameters(25).Value = CType(p26,Integer)
            Me.Adapter.UpdateCommand.Parameters(26).Value = CType(p27,Integer)
            Me.Adapter.UpdateCommand.Parameters(27).Value = CType(p28,Integer)
            Me.Adapter.UpdateCommand.Parameters(28).Value = CType(p29,Integer)
            Me.Adapter.UpdateCommand.Parameters(29).Value = CType(p30,Integer)
            If (p31 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p31")
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(p31,String)
            End If
            If (p32 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p32")
            Else
                Me.Adapter.UpdateCommand.Parameters(31).Value = CType(p32,String)
            End If
            If (p33 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p33")
            Else
                Me.Adapter.UpdateCommand.Parameters(32).Value = CType(p33,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(33).Value = CType(p34,Double)
            If (p35 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p35")
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(p35,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(35).Value = CType(p36,Double)
            Me.Adapter.UpdateCommand.Parameters(36).Value = CType(p37,Integer)
            Me.Adapter.UpdateCommand.Parameters(37).Value = CType(p38,Double)
            Me.Adapter.UpdateCommand.Parameters(38).Value = CType(p39,Double)
            Me.Adapter.UpdateCommand.Parameters(39).Value = CType(p40,Double)
            If (p41 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p41")
            Else
                Me.Adapter.UpdateCommand.Parameters(40).Value = CType(p41,String)
            End If
            If (p42 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p42")
            Else
                Me.Adapter.UpdateCommand.Parameters(41).Value = CType(p42,String)
            End If
            If (p43 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p43")
            Else
                Me.Adapter.UpdateCommand.Parameters(42).Value = CType(p43,String)
            End If
            If (p44 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p44")
            Else
                Me.Adapter.UpdateCommand.Parameters(43).Value = CType(p44,String)
            End If
            If (p45 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p45")
            Else
                Me.Adapter.UpdateCommand.Parameters(44).Value = CType(p45,String)
            End If
            If (p46 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p46")
            Else
                Me.Adapter.UpdateCommand.Parameters(45).Value = CType(p46,String)
            End If
            If (p47 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p47")
            Else
                Me.Adapter.UpdateCommand.Parameters(46).Value = CType(p47,String)
            End If
            If (p48 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p48")
            Else
                Me.Adapter.UpdateCommand.Parameters(47).Value = CType(p48,String)
            End If
            If (p49 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p49")
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(p49,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(49).Value = CType(p50,Integer)
            Me.Adapter.UpdateCommand.Parameters(50).Value = CType(p51,Double)
            Me.Adapter.UpdateCommand.Parameters(51).Value = CType(p52,Double)
            Me.Adapter.UpdateCommand.Parameters(52).Value = CType(p53,Integer)
            Me.Adapter.UpdateCommand.Parameters(53).Value = CType(p54,Integer)
            Me.Adapter.UpdateCommand.Parameters(54).Value = CType(p55,Integer)
            If (p56 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p56")
            Else
                Me.Adapter.UpdateCommand.Parameters(55).Value = CType(p56,String)
            End If
            If (p57 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p57")
            Else
                Me.Adapter.UpdateCommand.Parameters(56).Value = CType(p57,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(57).Value = CType(p58,Integer)
            Me.Adapter.UpdateCommand.Parameters(58).Value = CType(p59,Integer)
            Me.Adapter.UpdateCommand.Parameters(59).Value = CType(p60,Integer)
            Me.Adapter.UpdateCommand.Parameters(60).Value = CType(p61,Integer)
            Me.Adapter.UpdateCommand.Parameters(61).Value = CType(p62,Integer)
            Me.Adapter.UpdateCommand.Parameters(62).Value = CType(p63,Integer)
            Me.Adapter.UpdateCommand.Parameters(63).Value = CType(p64,Integer)
            Me.Adapter.UpdateCommand.Parameters(64).Value = CType(p65,Integer)
            Me.Adapter.UpdateCommand.Parameters(65).Value = CType(p66,Integer)
            Me.Adapter.UpdateCommand.Parameters(66).Value = CType(p67,Integer)
            Me.Adapter.UpdateCommand.Parameters(67).Value = CType(p68,Integer)
            Me.Adapter.UpdateCommand.Parameters(68).Value = CType(p69,Integer)
            Me.Adapter.UpdateCommand.Parameters(69).Value = CType(p70,Integer)
            Me.Adapter.UpdateCommand.Parameters(70).Value = CType(p71,Integer)
            Me.Adapter.UpdateCommand.Parameters(71).Value = CType(p72,Integer)
            Me.Adapter.UpdateCommand.Parameters(72).Value = CType(p73,Integer)
            Me.Adapter.UpdateCommand.Parameters(73).Value = CType(p74,Integer)
            Me.Adapter.UpdateCommand.Parameters(74).Value = CType(p75,Integer)
            Me.Adapter.UpdateCommand.Parameters(75).Value = CType(p76,Integer)
            Me.Adapter.UpdateCommand.Parameters(76).Value = CType(p77,Integer)
            Me.Adapter.UpdateCommand.Parameters(77).Value = CType(p78,Integer)
            Me.Adapter.UpdateCommand.Parameters(78).Value = CType(p79,Integer)
            Me.Adapter.UpdateCommand.Parameters(79).Value = CType(p80,Integer)
            Me.Adapter.UpdateCommand.Parameters(80).Value = CType(p81,Integer)
            Me.Adapter.UpdateCommand.Parameters(81).Value = CType(p82,Integer)
            Me.Adapter.UpdateCommand.Parameters(82).Value = CType(p83,Integer)
            Me.Adapter.UpdateCommand.Parameters(83).Value = CType(p84,Integer)
            Me.Adapter.UpdateCommand.Parameters(84).Value = CType(p85,Integer)
            Me.Adapter.UpdateCommand.Parameters(85).Value = CType(p86,Integer)
            Me.Adapter.UpdateCommand.Parameters(86).Value = CType(p87,Integer)
            Me.Adapter.UpdateCommand.Parameters(87).Value = CType(p88,Integer)
            Me.Adapter.UpdateCommand.Parameters(88).Value = CType(p89,Integer)
            Me.Adapter.UpdateCommand.Parameters(89).Value = CType(p90,Integer)
            Me.Adapter.UpdateCommand.Parameters(90).Value = CType(p91,Integer)
            Me.Adapter.UpdateCommand.Parameters(91).Value = CType(p92,Integer)
            Me.Adapter.UpdateCommand.Parameters(92).Value = CType(p93,Integer)
            Me.Adapter.UpdateCommand.Parameters(93).Value = CType(p94,Integer)
            Me.Adapter.UpdateCommand.Parameters(94).Value = CType(p95,Double)
            Me.Adapter.UpdateCommand.Parameters(95).Value = CType(p96,Double)
            Me.Adapter.UpdateCommand.Parameters(96).Value = CType(p97,Double)
            Me.Adapter.UpdateCommand.Parameters(97).Value = CType(p98,Integer)
            Me.Adapter.UpdateCommand.Parameters(98).Value = CType(p99,Double)
            Me.Adapter.UpdateCommand.Parameters(99).Value = CType(p100,Double)
            Me.Adapter.UpdateCommand.Parameters(100).Value = CType(p101,Double)
            Me.Adapter.UpdateCommand.Parameters(101).Value = CType(p102,Integer)
            Me.Adapter.UpdateCommand.Parameters(102).Value = CType(p103,Double)
            Me.Adapter.UpdateCommand.Parameters(103).Value = CType(p104,Double)
            Me.Adapter.UpdateCommand.Parameters(104).Value = CType(p105,Double)
            Me.Adapter.UpdateCommand.Parameters(105).Value = CType(p106,Integer)
            Me.Adapter.UpdateCommand.Parameters(106).Value = CType(p107,Double)
            Me.Adapter.UpdateCommand.Parameters(107).Value = CType(p108,Double)
            Me.Adapter.UpdateCommand.Parameters(108).Value = CType(p109,Double)
            Me.Adapter.UpdateCommand.Parameters(109).Value = CType(p110,Double)
            Me.Adapter.UpdateCommand.Parameters(110).Value = CType(p111,Double)
            If (p112 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p112")
            Else
                Me.Adapter.UpdateCommand.Parameters(111).Value = CType(p112,String)
            End If
            If (p113 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p113")
            Else
                Me.Adapter.UpdateCommand.Parameters(112).Value = CType(p113,String)
            End If
            If (p114 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p114")
            Else
                Me.Adapter.UpdateCommand.Parameters(113).Value = CType(p114,String)
            End If
            If (p115 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p115")
            Else
                Me.Adapter.UpdateCommand.Parameters(114).Value = CType(p115,String)
            End If
            If (p116 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p116")
            Else
                Me.Adapter.UpdateCommand.Parameters(115).Value = CType(p116,String)
            End If
            If (p117 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p117")
            Else
                Me.Adapter.UpdateCommand.Parameters(116).Value = CType(p117,String)
            End If
            If (p118 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p118")
            Else
                Me.Adapter.UpdateCommand.Parameters(117).Value = CType(p118,String)
            End If
            If (p119 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p119")
            Else
                Me.Adapter.UpdateCommand.Parameters(118).Value = CType(p119,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(119).Value = CType(p120,Integer)
            Me.Adapter.UpdateCommand.Parameters(120).Value = CType(p121,Long)
            If (p122 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p122")
            Else
                Me.Adapter.UpdateCommand.Parameters(121).Value = CType(p122,String)
            End If
            If (p123 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p123")
            Else
                Me.Adapter.UpdateCommand.Parameters(122).Value = CType(p123,String)
            End If
            If (p124 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p124")
            Else
                Me.Adapter.UpdateCommand.Parameters(123).Value = CType(p124,String)
            End If
            If (p125 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p125")
            Else
                Me.Adapter.UpdateCommand.Parameters(124).Value = CType(p125,String)
            End If
            If (p126 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p126")
            Else
                Me.Adapter.UpdateCommand.Parameters(125).Value = CType(p126,String)
            End If
            If (p127 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p127")
            Else
                Me.Adapter.UpdateCommand.Parameters(126).Value = CType(p127,String)
            End If
            If (p128 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p128")
            Else
                Me.Adapter.UpdateCommand.Parameters(127).Value = CType(p128,String)
            End If
            If (p129 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p129")
            Else
                Me.Adapter.UpdateCommand.Parameters(128).Value = CType(p129,String)
            End If
            If (p130 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p130")
            Else
                Me.Adapter.UpdateCommand.Parameters(129).Value = CType(p130,String)
            End If
            If (p131 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p131")
            Else
                Me.Adapter.UpdateCommand.Parameters(130).Value = CType(p131,String)
            End If
            If (p132 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p132")
            Else
                Me.Adapter.UpdateCommand.Parameters(131).Value = CType(p132,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(132).Value = CType(p133,Integer)
            Me.Adapter.UpdateCommand.Parameters(133).Value = CType(p134,Integer)
            Me.Adapter.UpdateCommand.Parameters(134).Value = CType(p135,Integer)
            Me.Adapter.UpdateCommand.Parameters(135).Value = CType(p136,Integer)
            If (p137 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p137")
            Else
                Me.Adapter.UpdateCommand.Parameters(136).Value = CType(p137,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(137).Value = CType(p138,Double)
            If (p139 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p139")
            Else
                Me.Adapter.UpdateCommand.Parameters(138).Value = CType(p139,String)
            End If
            If (p140 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p140")
            Else
                Me.Adapter.UpdateCommand.Parameters(139).Value = CType(p140,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(140).Value = CType(p141,Integer)
            Me.Adapter.UpdateCommand.Parameters(141).Value = CType(p142,Integer)
            Me.Adapter.UpdateCommand.Parameters(142).Value = CType(p143,Long)
            If (p144 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p144")
            Else
                Me.Adapter.UpdateCommand.Parameters(143).Value = CType(p144,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(144).Value = CType(p145,Integer)
            If (p146 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p146")
            Else
                Me.Adapter.UpdateCommand.Parameters(145).Value = CType(p146,String)
            End If
            If (p147 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p147")
            Else
                Me.Adapter.UpdateCommand.Parameters(146).Value = CType(p147,String)
            End If
            If (p148 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p148")
            Else
                Me.Adapter.UpdateCommand.Parameters(147).Value = CType(p148,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(148).Value = CType(p149,Long)
            Me.Adapter.UpdateCommand.Parameters(149).Value = CType(p150,Long)
            If (p151 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p151")
            Else
                Me.Adapter.UpdateCommand.Parameters(150).Value = CType(p151,String)
            End If
            If (p152 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p152")
            Else
                Me.Adapter.UpdateCommand.Parameters(151).Value = CType(p152,String)
            End If
            If (p153 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p153")
            Else
                Me.Adapter.UpdateCommand.Parameters(152).Value = CType(p153,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(153).Value = CType(p154,Double)
            If (p155 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p155")
            Else
                Me.Adapter.UpdateCommand.Parameters(154).Value = CType(p155,String)
            End If
            If (p156 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p156")
            Else
                Me.Adapter.UpdateCommand.Parameters(155).Value = CType(p156,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(156).Value = CType(p157,Double)
            If (p158 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p158")
            Else
                Me.Adapter.UpdateCommand.Parameters(157).Value = CType(p158,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(158).Value = CType(p159,Long)
            Me.Adapter.UpdateCommand.Parameters(159).Value = CType(p160,Long)
            Me.Adapter.UpdateCommand.Parameters(160).Value = CType(p161,Date)
            Me.Adapter.UpdateCommand.Parameters(161).Value = CType(p162,Integer)
            Me.Adapter.UpdateCommand.Parameters(162).Value = CType(p163,Long)
            If (p164 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p164")
            Else
                Me.Adapter.UpdateCommand.Parameters(163).Value = CType(p164,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(164).Value = CType(p165,Long)
            Me.Adapter.UpdateCommand.Parameters(165).Value = CType(p166,Integer)
            If (p167 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p167")
            Else
                Me.Adapter.UpdateCommand.Parameters(166).Value = CType(p167,String)
            End If
            If (p168 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p168")
            Else
                Me.Adapter.UpdateCommand.Parameters(167).Value = CType(p168,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(168).Value = CType(p169,Integer)
            Me.Adapter.UpdateCommand.Parameters(169).Value = CType(p170,Integer)
            Me.Adapter.UpdateCommand.Parameters(170).Value = CType(p171,Integer)
            Me.Adapter.UpdateCommand.Parameters(171).Value = CType(p172,Integer)
            Me.Adapter.UpdateCommand.Parameters(172).Value = CType(p173,Integer)
            Me.Adapter.UpdateCommand.Parameters(173).Value = CType(p174,Integer)
            Me.Adapter.UpdateCommand.Parameters(174).Value = CType(p175,Integer)
            Me.Adapter.UpdateCommand.Parameters(175).Value = CType(p176,Integer)
            Me.Adapter.UpdateCommand.Parameters(176).Value = CType(p177,Integer)
            Me.Adapter.UpdateCommand.Parameters(177).Value = CType(p178,Integer)
            Me.Adapter.UpdateCommand.Parameters(178).Value = CType(p179,Integer)
            If (p180 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p180")
            Else
                Me.Adapter.UpdateCommand.Parameters(179).Value = CType(p180,String)
            End If
            If (p181 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p181")
            Else
                Me.Adapter.UpdateCommand.Parameters(180).Value = CType(p181,String)
            End If
            If (p182 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p182")
            Else
                Me.Adapter.UpdateCommand.Parameters(181).Value = CType(p182,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(182).Value = CType(p183,Double)
            If (p184 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p184")
            Else
                Me.Adapter.UpdateCommand.Parameters(183).Value = CType(p184,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(184).Value = CType(p185,Double)
            Me.Adapter.UpdateCommand.Parameters(185).Value = CType(p186,Integer)
            Me.Adapter.UpdateCommand.Parameters(186).Value = CType(p187,Double)
            Me.Adapter.UpdateCommand.Parameters(187).Value = CType(p188,Double)
            Me.Adapter.UpdateCommand.Parameters(188).Value = CType(p189,Double)
            If (p190 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p190")
            Else
                Me.Adapter.UpdateCommand.Parameters(189).Value = CType(p190,String)
            End If
            If (p191 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p191")
            Else
                Me.Adapter.UpdateCommand.Parameters(190).Value = CType(p191,String)
            End If
            If (p192 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p192")
            Else
                Me.Adapter.UpdateCommand.Parameters(191).Value = CType(p192,String)
            End If
            If (p193 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p193")
            Else
                Me.Adapter.UpdateCommand.Parameters(192).Value = CType(p193,String)
            End If
            If (p194 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p194")
            Else
                Me.Adapter.UpdateCommand.Parameters(193).Value = CType(p194,String)
            End If
            If (p195 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p195")
            Else
                Me.Adapter.UpdateCommand.Parameters(194).Value = CType(p195,String)
            End If
            If (p196 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p196")
            Else
                Me.Adapter.UpdateCommand.Parameters(195).Value = CType(p196,String)
            End If
            If (p197 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p197")
            Else
                Me.Adapter.UpdateCommand.Parameters(196).Value = CType(p197,String)
            End If
            If (p198 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p198")
            Else
                Me.Adapter.UpdateCommand.Parameters(197).Value = CType(p198,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(198).Value = CType(p199,Integer)
            Me.Adapter.UpdateCommand.Parameters(199).Value = CType(p200,Double)
            Me.Adapter.UpdateCommand.Parameters(200).Value = CType(p201,Double)
            Me.Adapter.UpdateCommand.Parameters(201).Value = CType(p202,Integer)
            Me.Adapter.UpdateCommand.Parameters(202).Value = CType(p203,Integer)
            Me.Adapter.UpdateCommand.Parameters(203).Value = CType(p204,Integer)
            If (p205 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p205")
            Else
                Me.Adapter.UpdateCommand.Parameters(204).Value = CType(p205,String)
            End If
            If (p206 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p206")
            Else
                Me.Adapter.UpdateCommand.Parameters(205).Value = CType(p206,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(206).Value = CType(p207,Integer)
            Me.Adapter.UpdateCommand.Parameters(207).Value = CType(p208,Integer)
            Me.Adapter.UpdateCommand.Parameters(208).Value = CType(p209,Integer)
            Me.Adapter.UpdateCommand.Parameters(209).Value = CType(p210,Integer)
            Me.Adapter.UpdateCommand.Parameters(210).Value = CType(p211,Integer)
            Me.Adapter.UpdateCommand.Parameters(211).Value = CType(p212,Integer)
            Me.Adapter.UpdateCommand.Parameters(212).Value = CType(p213,Integer)
            Me.Adapter.UpdateCommand.Parameters(213).Value = CType(p214,Integer)
            Me.Adapter.UpdateCommand.Parameters(214).Value = CType(p215,Integer)
            Me.Adapter.UpdateCommand.Parameters(215).Value = CType(p216,Integer)
            Me.Adapter.UpdateCommand.Parameters(216).Value = CType(p217,Integer)
            Me.Adapter.UpdateCommand.Parameters(217).Value = CType(p218,Integer)
            Me.Adapter.UpdateCommand.Parameters(218).Value = CType(p219,Integer)
            Me.Adapter.UpdateCommand.Parameters(219).Value = CType(p220,Integer)
            Me.Adapter.UpdateCommand.Parameters(220).Value = CType(p221,Integer)
            Me.Adapter.UpdateCommand.Parameters(221).Value = CType(p222,Integer)
            Me.Adapter.UpdateCommand.Parameters(222).Value = CType(p223,Integer)
            Me.Adapter.UpdateCommand.Parameters(223).Value = CType(p224,Integer)
            Me.Adapter.UpdateCommand.Parameters(224).Value = CType(p225,Integer)
            Me.Adapter.UpdateCommand.Parameters(225).Value = CType(p226,Integer)
            Me.Adapter.UpdateCommand.Parameters(226).Value = CType(p227,Integer)
            Me.Adapter.UpdateCommand.Parameters(227).Value = CType(p228,Integer)
            Me.Adapter.UpdateCommand.Parameters(228).Value = CType(p229,Integer)
            Me.Adapter.UpdateCommand.Parameters(229).Value = CType(p230,Integer)
            Me.Adapter.UpdateCommand.Parameters(230).Value = CType(p231,Integer)
            Me.Adapter.UpdateCommand.Parameters(231).Value = CType(p232,Integer)
            Me.Adapter.UpdateCommand.Parameters(232).Value = CType(p233,Integer)
            Me.Adapter.UpdateCommand.Parameters(233).Value = CType(p234,Integer)
            Me.Adapter.UpdateCommand.Parameters(234).Value = CType(p235,Integer)
            Me.Adapter.UpdateCommand.Parameters(235).Value = CType(p236,Integer)
            Me.Adapter.UpdateCommand.Parameters(236).Value = CType(p237,Integer)
            Me.Adapter.UpdateCommand.Parameters(237).Value = CType(p238,Integer)
            Me.Adapter.UpdateCommand.Parameters(238).Value = CType(p239,Integer)
            Me.Adapter.UpdateCommand.Parameters(239).Value = CType(p240,Integer)
            Me.Adapter.UpdateCommand.Parameters(240).Value = CType(p241,Integer)
            Me.Adapter.UpdateCommand.Parameters(241).Value = CType(p242,Integer)
            Me.Adapter.UpdateCommand.Parameters(242).Value = CType(p243,Integer)
            Me.Adapter.UpdateCommand.Parameters(243).Value = CType(p244,Double)
            Me.Adapter.UpdateCommand.Parameters(244).Value = CType(p245,Double)
            Me.Adapter.UpdateCommand.Parameters(245).Value = CType(p246,Double)
            Me.Adapter.UpdateCommand.Parameters(246).Value = CType(p247,Integer)
            Me.Adapter.UpdateCommand.Parameters(247).Value = CType(p248,Double)
            Me.Adapter.UpdateCommand.Parameters(248).Value = CType(p249,Double)
            Me.Adapter.UpdateCommand.Parameters(249).Value = CType(p250,Double)
            Me.Adapter.UpdateCommand.Parameters(250).Value = CType(p251,Integer)
            Me.Adapter.UpdateCommand.Parameters(251).Value = CType(p252,Double)
            Me.Adapter.UpdateCommand.Parameters(252).Value = CType(p253,Double)
            Me.Adapter.UpdateCommand.Parameters(253).Value = CType(p254,Double)
            Me.Adapter.UpdateCommand.Parameters(254).Value = CType(p255,Integer)
            Me.Adapter.UpdateCommand.Parameters(255).Value = CType(p256,Double)
            Me.Adapter.UpdateCommand.Parameters(256).Value = CType(p257,Double)
            Me.Adapter.UpdateCommand.Parameters(257).Value = CType(p258,Double)
            Me.Adapter.UpdateCommand.Parameters(258).Value = CType(p259,Double)
            Me.Adapter.UpdateCommand.Parameters(259).Value = CType(p260,Double)
            If (p261 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p261")
            Else
                Me.Adapter.UpdateCommand.Parameters(260).Value = CType(p261,String)
            End If
            If (p262 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p262")
            Else
                Me.Adapter.UpdateCommand.Parameters(261).Value = CType(p262,String)
            End If
            If (p263 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p263")
            Else
                Me.Adapter.UpdateCommand.Parameters(262).Value = CType(p263,String)
            End If
            If (p264 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p264")
            Else
                Me.Adapter.UpdateCommand.Parameters(263).Value = CType(p264,String)
            End If
            If (p265 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p265")
            Else
                Me.Adapter.UpdateCommand.Parameters(264).Value = CType(p265,String)
            End If
            If (p266 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p266")
            Else
                Me.Adapter.UpdateCommand.Parameters(265).Value = CType(p266,String)
            End If
            If (p267 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p267")
            Else
                Me.Adapter.UpdateCommand.Parameters(266).Value = CType(p267,String)
            End If
            If (p268 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p268")
            Else
                Me.Adapter.UpdateCommand.Parameters(267).Value = CType(p268,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(268).Value = CType(p269,Integer)
            Me.Adapter.UpdateCommand.Parameters(269).Value = CType(p270,Long)
            If (p271 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p271")
            Else
                Me.Adapter.UpdateCommand.Parameters(270).Value = CType(p271,String)
            End If
            If (p272 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p272")
            Else
                Me.Adapter.UpdateCommand.Parameters(271).Value = CType(p272,String)
            End If
            If (p273 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p273")
            Else
                Me.Adapter.UpdateCommand.Parameters(272).Value = CType(p273,String)
            End If
            If (p274 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p274")
            Else
                Me.Adapter.UpdateCommand.Parameters(273).Value = CType(p274,String)
            End If
            If (p275 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p275")
            Else
                Me.Adapter.UpdateCommand.Parameters(274).Value = CType(p275,String)
            End If
            If (p276 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p276")
            Else
                Me.Adapter.UpdateCommand.Parameters(275).Value = CType(p276,String)
            End If
            If (p277 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p277")
            Else
                Me.Adapter.UpdateCommand.Parameters(276).Value = CType(p277,String)
            End If
            If (p278 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p278")
            Else
                Me.Adapter.UpdateCommand.Parameters(277).Value = CType(p278,String)
            End If
            If (p279 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p279")
            Else
                Me.Adapter.UpdateCommand.Parameters(278).Value = CType(p279,String)
            End If
            If (p280 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p280")
            Else
                Me.Adapter.UpdateCommand.Parameters(279).Value = CType(p280,String)
            End If
            If (p281 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p281")
            Else
                Me.Adapter.UpdateCommand.Parameters(280).Value = CType(p281,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(281).Value = CType(p282,Integer)
            Me.Adapter.UpdateCommand.Parameters(282).Value = CType(p283,Integer)
            Me.Adapter.UpdateCommand.Parameters(283).Value = CType(p284,Integer)
            Me.Adapter.UpdateCommand.Parameters(284).Value = CType(p285,Integer)
            If (p286 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p286")
            Else
                Me.Adapter.UpdateCommand.Parameters(285).Value = CType(p286,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(286).Value = CType(p287,Double)
            If (p288 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p288")
            Else
                Me.Adapter.UpdateCommand.Parameters(287).Value = CType(p288,String)
            End If
            If (p289 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p289")
            Else
                Me.Adapter.UpdateCommand.Parameters(288).Value = CType(p289,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(289).Value = CType(p290,Integer)
            Me.Adapter.UpdateCommand.Parameters(290).Value = CType(p291,Integer)
            Me.Adapter.UpdateCommand.Parameters(291).Value = CType(p292,Long)
            If (p293 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p293")
            Else
                Me.Adapter.UpdateCommand.Parameters(292).Value = CType(p293,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(293).Value = CType(p294,Integer)
            If (p295 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p295")
            Else
                Me.Adapter.UpdateCommand.Parameters(294).Value = CType(p295,String)
            End If
            If (p296 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p296")
            Else
                Me.Adapter.UpdateCommand.Parameters(295).Value = CType(p296,String)
            End If
            If (p297 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p297")
            Else
                Me.Adapter.UpdateCommand.Parameters(296).Value = CType(p297,String)
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = Me.Adapter.UpdateCommand.Connection.State
            If ((Me.Adapter.UpdateCommand.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                Me.Adapter.UpdateCommand.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = Me.Adapter.UpdateCommand.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    Me.Adapter.UpdateCommand.Connection.Close
                End If
            End Try
        End Function
    End Class
    
End Namespace
