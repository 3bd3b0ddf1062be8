Partial Class frm_vendas_balcao
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_vendas_balcao))
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem53 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem137 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem54 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip21 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem55 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem138 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem56 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip22 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem82 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem139 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem83 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip23 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem84 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem140 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem85 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip24 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem86 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem141 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem87 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip25 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem88 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem142 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem89 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip26 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem90 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem143 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem91 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip27 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem92 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem144 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem93 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip28 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem94 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem145 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem95 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip29 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem96 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem146 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem97 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip30 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem98 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem147 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem99 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip31 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem100 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem148 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem101 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip32 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem102 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem149 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem103 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip33 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem104 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem150 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem105 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip34 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem106 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem151 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem107 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip35 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem108 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem152 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem109 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip36 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem110 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem153 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem111 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip37 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem112 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem154 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem113 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip38 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem114 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem155 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem115 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip39 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem116 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem156 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem117 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip40 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem118 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem157 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem9 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem119 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip41 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem120 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem158 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem10 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem121 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip42 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem122 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem159 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem11 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem123 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip43 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem124 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem160 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem12 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem125 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        '
        'BarButtonItem4
        '
        ToolTipTitleItem53.Text = "Reimpressão"
        ToolTipItem137.LeftIndent = 6
        ToolTipItem137.Text = "Realize a reimporessão de caixas ja realizados"
        ToolTipTitleItem54.LeftIndent = 6
        ToolTipTitleItem54.Text = "Cydarel"
        SuperToolTip20.Items.Add(ToolTipTitleItem53)
        SuperToolTip20.Items.Add(ToolTipItem137)
        SuperToolTip20.Items.Add(ToolTipTitleItem54)
        Me.BarButtonItem4.SuperTip = SuperToolTip20
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "CALCULADORA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(+)"
        Me.BarButtonItem5.Glyph = CType(resources.GetObject("BarButtonItem5.Glyph"), System.Drawing.Image)
        Me.BarButtonItem5.Id = 31
        Me.BarButtonItem5.LargeGlyph = My.Resources.Resources.creditcard
        Me.BarButtonItem5.Name = "BarButtonItem5"
        ToolTipTitleItem55.Text = "Calculadora"
        ToolTipItem138.LeftIndent = 6
        ToolTipItem138.Text = "Calculadora do sistema com possibilidade de impressão."
        ToolTipTitleItem56.LeftIndent = 6
        ToolTipTitleItem56.Text = "Cydarel"
        SuperToolTip21.Items.Add(ToolTipTitleItem55)
        SuperToolTip21.Items.Add(ToolTipItem138)
        SuperToolTip21.Items.Add(ToolTipTitleItem56)
        Me.BarButtonItem5.SuperTip = SuperToolTip21
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "FAVORITO"
        Me.BarButtonItem8.Glyph = CType(resources.GetObject("BarButtonItem8.Glyph"), System.Drawing.Image)
        Me.BarButtonItem8.Id = 32
        Me.BarButtonItem8.LargeGlyph = CType(resources.GetObject("BarButtonItem8.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem8.Name = "BarButtonItem8"
        ToolTipTitleItem82.Text = "Favorito"
        ToolTipItem139.LeftIndent = 6
        ToolTipItem139.Text = "Ordene da melhor forma os principais produtos que mais são vendidos. Podendo ser o" & _
    "rdenado por estação ou no geral."
        ToolTipTitleItem83.LeftIndent = 6
        ToolTipTitleItem83.Text = "Cydarel"
        SuperToolTip22.Items.Add(ToolTipTitleItem82)
        SuperToolTip22.Items.Add(ToolTipItem139)
        SuperToolTip22.Items.Add(ToolTipTitleItem83)
        Me.BarButtonItem8.SuperTip = SuperToolTip22
        '
        'BarButtonItem9
        '
        Me.BarButtonItem9.Caption = "ALTERAR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(.)"
        Me.BarButtonItem9.Glyph = CType(resources.GetObject("BarButtonItem9.Glyph"), System.Drawing.Image)
        Me.BarButtonItem9.Id = 33
        Me.BarButtonItem9.LargeGlyph = CType(resources.GetObject("BarButtonItem9.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem9.Name = "BarButtonItem9"
        ToolTipTitleItem84.Text = "Alteração"
        ToolTipItem140.LeftIndent = 6
        ToolTipItem140.Text = "Altere a quantidade do produto já lançado agilizando o lançamento."
        ToolTipTitleItem85.LeftIndent = 6
        ToolTipTitleItem85.Text = "Cydarel"
        SuperToolTip23.Items.Add(ToolTipTitleItem84)
        SuperToolTip23.Items.Add(ToolTipItem140)
        SuperToolTip23.Items.Add(ToolTipTitleItem85)
        Me.BarButtonItem9.SuperTip = SuperToolTip23
        '
        'BarButtonItem10
        '
        Me.BarButtonItem10.Caption = "FINALIZAR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SISTEMA"
        Me.BarButtonItem10.Id = 34
        Me.BarButtonItem10.LargeGlyph = My.Resources.Resources.desliga32x32
        Me.BarButtonItem10.Name = "BarButtonItem10"
        ToolTipTitleItem86.Text = "Finalizar"
        ToolTipItem141.LeftIndent = 6
        ToolTipItem141.Text = "Finalize o sistema"
        ToolTipTitleItem87.LeftIndent = 6
        ToolTipTitleItem87.Text = "Cydarel"
        SuperToolTip24.Items.Add(ToolTipTitleItem86)
        SuperToolTip24.Items.Add(ToolTipItem141)
        SuperToolTip24.Items.Add(ToolTipTitleItem87)
        Me.BarButtonItem10.SuperTip = SuperToolTip24
        '
        'lblhora
        '
        Me.lblhora.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblhora.Glyph = CType(resources.GetObject("lblhora.Glyph"), System.Drawing.Image)
        Me.lblhora.Id = 39
        Me.lblhora.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblhora.ItemAppearance.Normal.Options.UseFont = True
        Me.lblhora.LargeGlyph = CType(resources.GetObject("lblhora.LargeGlyph"), System.Drawing.Image)
        Me.lblhora.Name = "lblhora"
        Me.lblhora.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnpizza
        '
        Me.btnpizza.Caption = "PIZZA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(/)"
        Me.btnpizza.Glyph = CType(resources.GetObject("btnpizza.Glyph"), System.Drawing.Image)
        Me.btnpizza.Id = 40
        Me.btnpizza.LargeGlyph = CType(resources.GetObject("btnpizza.LargeGlyph"), System.Drawing.Image)
        Me.btnpizza.Name = "btnpizza"
        ToolTipTitleItem88.Text = "Pizza"
        ToolTipItem142.LeftIndent = 6
        ToolTipItem142.Text = "Montagem de pizza no sistema máximo de 4 pedaços."
        ToolTipTitleItem89.LeftIndent = 6
        ToolTipTitleItem89.Text = "Cydarel"
        SuperToolTip25.Items.Add(ToolTipTitleItem88)
        SuperToolTip25.Items.Add(ToolTipItem142)
        SuperToolTip25.Items.Add(ToolTipTitleItem89)
        Me.btnpizza.SuperTip = SuperToolTip25
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "TERMINAL DE LANÇAMENTO"
        Me.BarStaticItem1.Id = 41
        Me.BarStaticItem1.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarStaticItem1.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.BarStaticItem1.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItem1.ItemAppearance.Normal.Options.UseForeColor = True
        Me.BarStaticItem1.ItemInMenuAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BarStaticItem1.ItemInMenuAppearance.Normal.Options.UseFont = True
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarButtonItem11
        '
        Me.BarButtonItem11.Caption = "SALÃO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(CTRL + L)"
        Me.BarButtonItem11.Glyph = CType(resources.GetObject("BarButtonItem11.Glyph"), System.Drawing.Image)
        Me.BarButtonItem11.Id = 51
        Me.BarButtonItem11.LargeGlyph = CType(resources.GetObject("BarButtonItem11.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem11.Name = "BarButtonItem11"
        ToolTipTitleItem90.Text = "Salão"
        ToolTipItem143.LeftIndent = 6
        ToolTipItem143.Text = "Visualize todos os lançamento realizados no salão."
        ToolTipTitleItem91.LeftIndent = 6
        ToolTipTitleItem91.Text = "Cydarel"
        SuperToolTip26.Items.Add(ToolTipTitleItem90)
        SuperToolTip26.Items.Add(ToolTipItem143)
        SuperToolTip26.Items.Add(ToolTipTitleItem91)
        Me.BarButtonItem11.SuperTip = SuperToolTip26
        '
        'BarButtonItem16
        '
        Me.BarButtonItem16.Caption = "MENU" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FISCAL"
        Me.BarButtonItem16.Glyph = CType(resources.GetObject("BarButtonItem16.Glyph"), System.Drawing.Image)
        Me.BarButtonItem16.Id = 52
        Me.BarButtonItem16.LargeGlyph = CType(resources.GetObject("BarButtonItem16.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem16.Name = "BarButtonItem16"
        ToolTipTitleItem92.Text = "Fisco"
        ToolTipItem144.LeftIndent = 6
        ToolTipItem144.Text = "Setor reservado para possíveis fiscalizações do fisco"
        ToolTipTitleItem93.LeftIndent = 6
        ToolTipTitleItem93.Text = "Cydarel"
        SuperToolTip27.Items.Add(ToolTipTitleItem92)
        SuperToolTip27.Items.Add(ToolTipItem144)
        SuperToolTip27.Items.Add(ToolTipTitleItem93)
        Me.BarButtonItem16.SuperTip = SuperToolTip27
        '
        'BarButtonItem18
        '
        Me.BarButtonItem18.Caption = "CONTA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SERVIÇO(F7)"
        Me.BarButtonItem18.Glyph = CType(resources.GetObject("BarButtonItem18.Glyph"), System.Drawing.Image)
        Me.BarButtonItem18.Id = 53
        Me.BarButtonItem18.LargeGlyph = CType(resources.GetObject("BarButtonItem18.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem18.Name = "BarButtonItem18"
        ToolTipTitleItem94.Text = "Conta"
        ToolTipItem145.LeftIndent = 6
        ToolTipItem145.Text = "Realize o fechamento da conta com o serviço habilitado"
        ToolTipTitleItem95.LeftIndent = 6
        ToolTipTitleItem95.Text = "Cydarel"
        SuperToolTip28.Items.Add(ToolTipTitleItem94)
        SuperToolTip28.Items.Add(ToolTipItem145)
        SuperToolTip28.Items.Add(ToolTipTitleItem95)
        Me.BarButtonItem18.SuperTip = SuperToolTip28
        '
        'BarButtonItem19
        '
        Me.BarButtonItem19.Caption = "CONTA (S)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SERVIÇO(F8)"
        Me.BarButtonItem19.Glyph = CType(resources.GetObject("BarButtonItem19.Glyph"), System.Drawing.Image)
        Me.BarButtonItem19.Id = 54
        Me.BarButtonItem19.LargeGlyph = CType(resources.GetObject("BarButtonItem19.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem19.Name = "BarButtonItem19"
        ToolTipTitleItem96.Text = "Conta"
        ToolTipItem146.LeftIndent = 6
        ToolTipItem146.Text = "Realize o fechamento da conta sem o serviço"
        ToolTipTitleItem97.LeftIndent = 6
        ToolTipTitleItem97.Text = "Cydarel"
        SuperToolTip29.Items.Add(ToolTipTitleItem96)
        SuperToolTip29.Items.Add(ToolTipItem146)
        SuperToolTip29.Items.Add(ToolTipTitleItem97)
        Me.BarButtonItem19.SuperTip = SuperToolTip29
        '
        'btnagrupar
        '
        Me.btnagrupar.Caption = "AGRUPAR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl + G)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnagrupar.Glyph = CType(resources.GetObject("btnagrupar.Glyph"), System.Drawing.Image)
        Me.btnagrupar.Id = 55
        Me.btnagrupar.LargeGlyph = CType(resources.GetObject("btnagrupar.LargeGlyph"), System.Drawing.Image)
        Me.btnagrupar.Name = "btnagrupar"
        ToolTipTitleItem98.Text = "Agrupar"
        ToolTipItem147.LeftIndent = 6
        ToolTipItem147.Text = "Realize o agrupamento de diversos numeros de controle para a soma em uma só conta" & _
    "."
        ToolTipTitleItem99.LeftIndent = 6
        ToolTipTitleItem99.Text = "Cydarel"
        SuperToolTip30.Items.Add(ToolTipTitleItem98)
        SuperToolTip30.Items.Add(ToolTipItem147)
        SuperToolTip30.Items.Add(ToolTipTitleItem99)
        Me.btnagrupar.SuperTip = SuperToolTip30
        '
        'BarButtonItem20
        '
        Me.BarButtonItem20.Caption = "DESAGRUPAR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl + S)"
        Me.BarButtonItem20.Glyph = CType(resources.GetObject("BarButtonItem20.Glyph"), System.Drawing.Image)
        Me.BarButtonItem20.Id = 56
        Me.BarButtonItem20.LargeGlyph = CType(resources.GetObject("BarButtonItem20.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem20.Name = "BarButtonItem20"
        ToolTipTitleItem100.Text = "Desagrupar"
        ToolTipItem148.LeftIndent = 6
        ToolTipItem148.Text = "Realize o desagrupamento dos consumo agrupado."
        ToolTipTitleItem101.LeftIndent = 6
        ToolTipTitleItem101.Text = "Cydarel"
        SuperToolTip31.Items.Add(ToolTipTitleItem100)
        SuperToolTip31.Items.Add(ToolTipItem148)
        SuperToolTip31.Items.Add(ToolTipTitleItem101)
        Me.BarButtonItem20.SuperTip = SuperToolTip31
        '
        'BarButtonItem21
        '
        Me.BarButtonItem21.Caption = "DESBLOQUEAR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "LANÇAMENTO"
        Me.BarButtonItem21.Glyph = CType(resources.GetObject("BarButtonItem21.Glyph"), System.Drawing.Image)
        Me.BarButtonItem21.Id = 57
        Me.BarButtonItem21.LargeGlyph = CType(resources.GetObject("BarButtonItem21.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem21.Name = "BarButtonItem21"
        ToolTipTitleItem102.Text = "Desbloqueio"
        ToolTipItem149.LeftIndent = 6
        ToolTipItem149.Text = "Caso o numero de lançamento esteja bloqueado por outro terminal de lançamento, ult" & _
    "ilize esta função para libera-lo."
        ToolTipTitleItem103.LeftIndent = 6
        ToolTipTitleItem103.Text = "Cydarel"
        SuperToolTip32.Items.Add(ToolTipTitleItem102)
        SuperToolTip32.Items.Add(ToolTipItem149)
        SuperToolTip32.Items.Add(ToolTipTitleItem103)
        Me.BarButtonItem21.SuperTip = SuperToolTip32
        '
        'BarButtonItem22
        '
        Me.BarButtonItem22.Caption = "BLOQUEAR/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DESBLOQUEAR"
        Me.BarButtonItem22.Glyph = CType(resources.GetObject("BarButtonItem22.Glyph"), System.Drawing.Image)
        Me.BarButtonItem22.Id = 58
        Me.BarButtonItem22.LargeGlyph = CType(resources.GetObject("BarButtonItem22.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem22.Name = "BarButtonItem22"
        ToolTipTitleItem104.Text = "Bloqueio"
        ToolTipItem150.LeftIndent = 6
        ToolTipItem150.Text = "Caso o cliente tenha perdido o numero de controle ultilize esta função para bloque" & _
    "ar futuros lançamentos."
        ToolTipTitleItem105.LeftIndent = 6
        ToolTipTitleItem105.Text = "Cydarel"
        SuperToolTip33.Items.Add(ToolTipTitleItem104)
        SuperToolTip33.Items.Add(ToolTipItem150)
        SuperToolTip33.Items.Add(ToolTipTitleItem105)
        Me.BarButtonItem22.SuperTip = SuperToolTip33
        '
        'BarButtonItem23
        '
        Me.BarButtonItem23.Caption = "TRANSFERÊNCIA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F6)"
        Me.BarButtonItem23.Glyph = CType(resources.GetObject("BarButtonItem23.Glyph"), System.Drawing.Image)
        Me.BarButtonItem23.Id = 59
        Me.BarButtonItem23.LargeGlyph = CType(resources.GetObject("BarButtonItem23.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem23.Name = "BarButtonItem23"
        ToolTipTitleItem106.Text = "Transferencia"
        ToolTipItem151.LeftIndent = 6
        ToolTipItem151.Text = "Realize transferencia de produtos para outro numero de lançamento, Podendo ser par" & _
    "cial ou integral."
        ToolTipTitleItem107.LeftIndent = 6
        ToolTipTitleItem107.Text = "Cydarel"
        SuperToolTip34.Items.Add(ToolTipTitleItem106)
        SuperToolTip34.Items.Add(ToolTipItem151)
        SuperToolTip34.Items.Add(ToolTipTitleItem107)
        Me.BarButtonItem23.SuperTip = SuperToolTip34
        '
        'BarButtonItem24
        '
        Me.BarButtonItem24.Caption = "COMISSÕES"
        Me.BarButtonItem24.Glyph = CType(resources.GetObject("BarButtonItem24.Glyph"), System.Drawing.Image)
        Me.BarButtonItem24.Id = 60
        Me.BarButtonItem24.LargeGlyph = CType(resources.GetObject("BarButtonItem24.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem24.Name = "BarButtonItem24"
        ToolTipTitleItem108.Text = "Comissões"
        ToolTipItem152.LeftIndent = 6
        ToolTipItem152.Text = "Visualize as comissões realizadas até o momento."
        ToolTipTitleItem109.LeftIndent = 6
        ToolTipTitleItem109.Text = "Cydarel"
        SuperToolTip35.Items.Add(ToolTipTitleItem108)
        SuperToolTip35.Items.Add(ToolTipItem152)
        SuperToolTip35.Items.Add(ToolTipTitleItem109)
        Me.BarButtonItem24.SuperTip = SuperToolTip35
        '
        'BarButtonItem25
        '
        Me.BarButtonItem25.Caption = "EXCLUIR TODOS" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PRODUTOS"
        Me.BarButtonItem25.Glyph = CType(resources.GetObject("BarButtonItem25.Glyph"), System.Drawing.Image)
        Me.BarButtonItem25.Id = 61
        Me.BarButtonItem25.LargeGlyph = CType(resources.GetObject("BarButtonItem25.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem25.Name = "BarButtonItem25"
        ToolTipTitleItem110.Text = "Excluir"
        ToolTipItem153.LeftIndent = 6
        ToolTipItem153.Text = "Exclua todos os produtos do numero de lançamento aberto."
        ToolTipTitleItem111.LeftIndent = 6
        ToolTipTitleItem111.Text = "Cydarel"
        SuperToolTip36.Items.Add(ToolTipTitleItem110)
        SuperToolTip36.Items.Add(ToolTipItem153)
        SuperToolTip36.Items.Add(ToolTipTitleItem111)
        Me.BarButtonItem25.SuperTip = SuperToolTip36
        '
        'BarButtonItem26
        '
        Me.BarButtonItem26.Caption = "ENVIAR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "MENSAGEM"
        Me.BarButtonItem26.Glyph = CType(resources.GetObject("BarButtonItem26.Glyph"), System.Drawing.Image)
        Me.BarButtonItem26.Id = 62
        Me.BarButtonItem26.LargeGlyph = CType(resources.GetObject("BarButtonItem26.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem26.Name = "BarButtonItem26"
        ToolTipTitleItem112.Text = "Mensagem"
        ToolTipItem154.LeftIndent = 6
        ToolTipItem154.Text = "Envio mensagem interna para os Tablets, avisando como por exemplo falta de um dete" & _
    "rminado produto."
        ToolTipTitleItem113.LeftIndent = 6
        ToolTipTitleItem113.Text = "Cydarel"
        SuperToolTip37.Items.Add(ToolTipTitleItem112)
        SuperToolTip37.Items.Add(ToolTipItem154)
        SuperToolTip37.Items.Add(ToolTipTitleItem113)
        Me.BarButtonItem26.SuperTip = SuperToolTip37
        '
        'BarButtonItem27
        '
        Me.BarButtonItem27.Caption = "MENU" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FISCAL"
        Me.BarButtonItem27.Glyph = CType(resources.GetObject("BarButtonItem27.Glyph"), System.Drawing.Image)
        Me.BarButtonItem27.Id = 63
        Me.BarButtonItem27.LargeGlyph = CType(resources.GetObject("BarButtonItem27.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem27.Name = "BarButtonItem27"
        ToolTipTitleItem114.Text = "Fisco"
        ToolTipItem155.LeftIndent = 6
        ToolTipItem155.Text = "Setor reservado para possíveis fiscalizações do fisco"
        ToolTipTitleItem115.LeftIndent = 6
        ToolTipTitleItem115.Text = "Cydarel"
        SuperToolTip38.Items.Add(ToolTipTitleItem114)
        SuperToolTip38.Items.Add(ToolTipItem155)
        SuperToolTip38.Items.Add(ToolTipTitleItem115)
        Me.BarButtonItem27.SuperTip = SuperToolTip38
        '
        'BarButtonItem28
        '
        Me.BarButtonItem28.Caption = "GW FAST"
        Me.BarButtonItem28.Id = 64
        Me.BarButtonItem28.LargeGlyph = My.Resources.Resources.celular_36x36
        Me.BarButtonItem28.Name = "BarButtonItem28"
        ToolTipTitleItem116.Text = "Fast"
        ToolTipItem156.LeftIndent = 6
        ToolTipItem156.Text = "Para quem possui o GwFast é possível selecionar as vendas de um determinado atend" & _
    "ente e receber de uma só vez."
        ToolTipTitleItem117.LeftIndent = 6
        ToolTipTitleItem117.Text = "Cydarel"
        SuperToolTip39.Items.Add(ToolTipTitleItem116)
        SuperToolTip39.Items.Add(ToolTipItem156)
        SuperToolTip39.Items.Add(ToolTipTitleItem117)
        Me.BarButtonItem28.SuperTip = SuperToolTip39
        '
        'lblresumo
        '
        Me.lblresumo.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblresumo.Caption = "Resumo:"
        Me.lblresumo.Glyph = CType(resources.GetObject("lblresumo.Glyph"), System.Drawing.Image)
        Me.lblresumo.Id = 67
        Me.lblresumo.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblresumo.ItemAppearance.Normal.Options.UseFont = True
        Me.lblresumo.LargeGlyph = CType(resources.GetObject("lblresumo.LargeGlyph"), System.Drawing.Image)
        Me.lblresumo.Name = "lblresumo"
        Me.lblresumo.TextAlignment = System.Drawing.StringAlignment.Near
        Me.lblresumo.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BarButtonItem29
        '
        Me.BarButtonItem29.Caption = "MÓDULOS" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl+M)"
        Me.BarButtonItem29.Glyph = CType(resources.GetObject("BarButtonItem29.Glyph"), System.Drawing.Image)
        Me.BarButtonItem29.Id = 68
        Me.BarButtonItem29.LargeGlyph = CType(resources.GetObject("BarButtonItem29.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem29.Name = "BarButtonItem29"
        '
        'BarButtonItem30
        '
        Me.BarButtonItem30.Caption = "Tef ADM"
        Me.BarButtonItem30.Glyph = CType(resources.GetObject("BarButtonItem30.Glyph"), System.Drawing.Image)
        Me.BarButtonItem30.Id = 75
        Me.BarButtonItem30.LargeGlyph = CType(resources.GetObject("BarButtonItem30.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem30.Name = "BarButtonItem30"
        '
        'BarButtonItem31
        '
        Me.BarButtonItem31.Caption = "VALOR AVULSO"
        Me.BarButtonItem31.Glyph = CType(resources.GetObject("BarButtonItem31.Glyph"), System.Drawing.Image)
        Me.BarButtonItem31.Id = 76
        Me.BarButtonItem31.LargeGlyph = CType(resources.GetObject("BarButtonItem31.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem31.Name = "BarButtonItem31"
        '
        'btnImpressaoProdutosComValor
        '
        Me.btnImpressaoProdutosComValor.Caption = "Produtos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Com Valor"
        Me.btnImpressaoProdutosComValor.Glyph = CType(resources.GetObject("btnImpressaoProdutosComValor.Glyph"), System.Drawing.Image)
        Me.btnImpressaoProdutosComValor.Id = 77
        Me.btnImpressaoProdutosComValor.LargeGlyph = CType(resources.GetObject("btnImpressaoProdutosComValor.LargeGlyph"), System.Drawing.Image)
        Me.btnImpressaoProdutosComValor.Name = "btnImpressaoProdutosComValor"
        ToolTipTitleItem118.Text = "Impressão"
        ToolTipItem157.LeftIndent = 6
        ToolTipItem157.Text = "Imprime uma listagem dos produtos cadastrados separados pelo subgrupo contendo os " & _
    "campos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Código,Descrição e Valor de venda"
        ToolTipTitleItem119.LeftIndent = 6
        ToolTipTitleItem119.Text = "Cydarel"
        SuperToolTip40.Items.Add(ToolTipTitleItem118)
        SuperToolTip40.Items.Add(ToolTipItem157)
        SuperToolTip40.Items.Add(ToolTipSeparatorItem9)
        SuperToolTip40.Items.Add(ToolTipTitleItem119)
        Me.btnImpressaoProdutosComValor.SuperTip = SuperToolTip40
        '
        'btnImpressaoProdutosSemValor
        '
        Me.btnImpressaoProdutosSemValor.Caption = "Produtos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Sem Valor"
        Me.btnImpressaoProdutosSemValor.Glyph = CType(resources.GetObject("btnImpressaoProdutosSemValor.Glyph"), System.Drawing.Image)
        Me.btnImpressaoProdutosSemValor.Id = 78
        Me.btnImpressaoProdutosSemValor.LargeGlyph = CType(resources.GetObject("btnImpressaoProdutosSemValor.LargeGlyph"), System.Drawing.Image)
        Me.btnImpressaoProdutosSemValor.Name = "btnImpressaoProdutosSemValor"
        ToolTipTitleItem120.Text = "Impressão"
        ToolTipItem158.LeftIndent = 6
        ToolTipItem158.Text = "Imprime uma listagem dos produtos cadastrados separados pelo subgrupo contendo os " & _
    "campos" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Código,Descrição."
        ToolTipTitleItem121.LeftIndent = 6
        ToolTipTitleItem121.Text = "Cydarel"
        SuperToolTip41.Items.Add(ToolTipTitleItem120)
        SuperToolTip41.Items.Add(ToolTipItem158)
        SuperToolTip41.Items.Add(ToolTipSeparatorItem10)
        SuperToolTip41.Items.Add(ToolTipTitleItem121)
        Me.btnImpressaoProdutosSemValor.SuperTip = SuperToolTip41
        '
        'btnImpressaoOperadores
        '
        Me.btnImpressaoOperadores.Caption = "Operadores"
        Me.btnImpressaoOperadores.Glyph = CType(resources.GetObject("btnImpressaoOperadores.Glyph"), System.Drawing.Image)
        Me.btnImpressaoOperadores.Id = 79
        Me.btnImpressaoOperadores.LargeGlyph = CType(resources.GetObject("btnImpressaoOperadores.LargeGlyph"), System.Drawing.Image)
        Me.btnImpressaoOperadores.Name = "btnImpressaoOperadores"
        ToolTipTitleItem122.Text = "Impressão"
        ToolTipItem159.LeftIndent = 6
        ToolTipItem159.Text = "Imprime uma listagem dos operadores cadastrados contendo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Código e Nome do o" & _
    "perador"
        ToolTipTitleItem123.LeftIndent = 6
        ToolTipTitleItem123.Text = "Cydarel"
        SuperToolTip42.Items.Add(ToolTipTitleItem122)
        SuperToolTip42.Items.Add(ToolTipItem159)
        SuperToolTip42.Items.Add(ToolTipSeparatorItem11)
        SuperToolTip42.Items.Add(ToolTipTitleItem123)
        Me.btnImpressaoOperadores.SuperTip = SuperToolTip42
        '
        'btnImpressaoObs
        '
        Me.btnImpressaoObs.Caption = "Observações"
        Me.btnImpressaoObs.Glyph = CType(resources.GetObject("btnImpressaoObs.Glyph"), System.Drawing.Image)
        Me.btnImpressaoObs.Id = 80
        Me.btnImpressaoObs.LargeGlyph = CType(resources.GetObject("btnImpressaoObs.LargeGlyph"), System.Drawing.Image)
        Me.btnImpressaoObs.Name = "btnImpressaoObs"
        ToolTipTitleItem124.Text = "Impressão"
        ToolTipItem160.LeftIndent = 6
        ToolTipItem160.Text = "Imprime uma listagem das observações cadastrada contendo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Código e Descriçã" & _
    "o da Observação"
        ToolTipTitleItem125.LeftIndent = 6
        ToolTipTitleItem125.Text = "Cydarel"
        SuperToolTip43.Items.Add(ToolTipTitleItem124)
        SuperToolTip43.Items.Add(ToolTipItem160)
        SuperToolTip43.Items.Add(ToolTipSeparatorItem12)
        SuperToolTip43.Items.Add(ToolTipTitleItem125)
        Me.btnImpressaoObs.SuperTip = SuperToolTip43
        '
        'lblEmpresa
        '
        Me.lblEmpresa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblEmpresa.Glyph = CType(resources.GetObject("lblEmpresa.Glyph"), System.Drawing.Image)
        Me.lblEmpresa.Id = 81
        Me.lblEmpresa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpresa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblEmpresa.LargeGlyph = CType(resources.GetObject("lblEmpresa.LargeGlyph"), System.Drawing.Image)
        Me.lblEmpresa.Name = "lblEmpresa"
        Me.lblEmpresa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'lblNumeroCaixa
        '
        Me.lblNumeroCaixa.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblNumeroCaixa.Glyph = CType(resources.GetObject("lblNumeroCaixa.Glyph"), System.Drawing.Image)
        Me.lblNumeroCaixa.Id = 82
        Me.lblNumeroCaixa.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumeroCaixa.ItemAppearance.Normal.Options.UseFont = True
        Me.lblNumeroCaixa.LargeGlyph = CType(resources.GetObject("lblNumeroCaixa.LargeGlyph"), System.Drawing.Image)
        Me.lblNumeroCaixa.Name = "lblNumeroCaixa"
        Me.lblNumeroCaixa.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'btnImprimirResumo
        '
        Me.btnImprimirResumo.Caption = "Imprimir" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Resumo (Ctrl + V)"
        Me.btnImprimirResumo.Glyph = CType(resources.GetObject("btnImprimirResumo.Glyph"), System.Drawing.Image)
        Me.btnImprimirResumo.Id = 83
        Me.btnImprimirResumo.LargeGlyph = CType(resources.GetObject("btnImprimirResumo.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimirResumo.Name = "btnImprimirResumo"
        '
        'btnImprimirResumoMesa
        '
        Me.btnImprimirResumoMesa.Caption = "Resumo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Mesa/Cartão (Ctrl + S)"
        Me.btnImprimirResumoMesa.Glyph = CType(resources.GetObject("btnImprimirResumoMesa.Glyph"), System.Drawing.Image)
        Me.btnImprimirResumoMesa.Id = 84
        Me.btnImprimirResumoMesa.LargeGlyph = CType(resources.GetObject("btnImprimirResumoMesa.LargeGlyph"), System.Drawing.Image)
        Me.btnImprimirResumoMesa.Name = "btnImprimirResumoMesa"
        '
        'RibbonPage1
        '
        Me.RibbonPage1.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup6, Me.RibbonPageGroup7, Me.RibbonPageGroup1, Me.RibbonPageGroup2, Me.RibbonPageGroup5, Me.RibbonPageGroup8, Me.RibbonPageGroup9, Me.RibbonPageGroup3, Me.RibbonPageGroup4, Me.RibbonPageGroup16, Me.RibbonPageGroup19, Me.RibbonPageGroup23, Me.RibbonPageGroup25, Me.RibbonPageGroup26})
        Me.RibbonPage1.Image = CType(resources.GetObject("RibbonPage1.Image"), System.Drawing.Image)
        Me.RibbonPage1.Name = "RibbonPage1"
        Me.RibbonPage1.Text = "Operações"
        '
        'RibbonPageGroup6
        '
        Me.RibbonPageGroup6.AllowTextClipping = False
        Me.RibbonPageGroup6.ItemLinks.Add(Me.btnnovo)
        Me.RibbonPageGroup6.Name = "RibbonPageGroup6"
        Me.RibbonPageGroup6.ShowCaptionButton = False
        '
        'RibbonPageGroup7
        '
        Me.RibbonPageGroup7.ItemLinks.Add(Me.btnidentificacao)
        Me.RibbonPageGroup7.Name = "RibbonPageGroup7"
        Me.RibbonPageGroup7.ShowCaptionButton = False
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.AllowTextClipping = False
        Me.RibbonPageGroup1.Glyph = CType(resources.GetObject("RibbonPageGroup1.Glyph"), System.Drawing.Image)
        Me.RibbonPageGroup1.ItemLinks.Add(Me.btnmenufiscal1)
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.AllowTextClipping = False
        Me.RibbonPageGroup2.ItemLinks.Add(Me.btndesconto)
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        '
        'RibbonPageGroup5
        '
        Me.RibbonPageGroup5.AllowTextClipping = False
        Me.RibbonPageGroup5.ItemLinks.Add(Me.btncancelaultimo)
        Me.RibbonPageGroup5.Name = "RibbonPageGroup5"
        Me.RibbonPageGroup5.ShowCaptionButton = False
        '
        'RibbonPageGroup8
        '
        Me.RibbonPageGroup8.AllowTextClipping = False
        Me.RibbonPageGroup8.ItemLinks.Add(Me.btnobsmenu)
        Me.RibbonPageGroup8.Name = "RibbonPageGroup8"
        Me.RibbonPageGroup8.ShowCaptionButton = False
        '
        'RibbonPageGroup9
        '
        Me.RibbonPageGroup9.AllowTextClipping = False
        Me.RibbonPageGroup9.ItemLinks.Add(Me.btnrecebimento)
        Me.RibbonPageGroup9.Name = "RibbonPageGroup9"
        Me.RibbonPageGroup9.ShowCaptionButton = False
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.AllowTextClipping = False
        Me.RibbonPageGroup3.ItemLinks.Add(Me.btnprocuraprodutomenu)
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        '
        'RibbonPageGroup4
        '
        Me.RibbonPageGroup4.AllowTextClipping = False
        Me.RibbonPageGroup4.ItemLinks.Add(Me.btngaveta)
        Me.RibbonPageGroup4.Name = "RibbonPageGroup4"
        Me.RibbonPageGroup4.ShowCaptionButton = False
        '
        'RibbonPageGroup16
        '
        Me.RibbonPageGroup16.AllowTextClipping = False
        Me.RibbonPageGroup16.ItemLinks.Add(Me.btnpendura)
        Me.RibbonPageGroup16.Name = "RibbonPageGroup16"
        Me.RibbonPageGroup16.ShowCaptionButton = False
        '
        'RibbonPageGroup19
        '
        Me.RibbonPageGroup19.AllowTextClipping = False
        Me.RibbonPageGroup19.ItemLinks.Add(Me.BarButtonItem3)
        Me.RibbonPageGroup19.Name = "RibbonPageGroup19"
        Me.RibbonPageGroup19.ShowCaptionButton = False
        '
        'RibbonPageGroup23
        '
        Me.RibbonPageGroup23.AllowTextClipping = False
        Me.RibbonPageGroup23.ItemLinks.Add(Me.BarButtonItem9)
        Me.RibbonPageGroup23.Name = "RibbonPageGroup23"
        Me.RibbonPageGroup23.ShowCaptionButton = False
        '
        'RibbonPageGroup25
        '
        Me.RibbonPageGroup25.AllowTextClipping = False
        Me.RibbonPageGroup25.ItemLinks.Add(Me.btnpizza)
        Me.RibbonPageGroup25.Name = "RibbonPageGroup25"
        Me.RibbonPageGroup25.ShowCaptionButton = False
        '
        'RibbonPageGroup26
        '
        Me.RibbonPageGroup26.AllowTextClipping = False
        Me.RibbonPageGroup26.ItemLinks.Add(Me.BarStaticItem1)
        Me.RibbonPageGroup26.Name = "RibbonPageGroup26"
        Me.RibbonPageGroup26.ShowCaptionButton = False
        Me.RibbonPageGroup26.Visible = False
        '
        'RibbonPage2
        '
        Me.RibbonPage2.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup10, Me.RibbonPageGroup11, Me.RibbonPageGroup12, Me.RibbonPageGroup13, Me.RibbonPageGroup14, Me.RibbonPageGroup15, Me.RibbonPageGroup17, Me.RibbonPageGroup18, Me.RibbonPageGroup20, Me.RibbonPageGroup21, Me.RibbonPageGroup22, Me.RibbonPageGroup24})
        Me.RibbonPage2.Image = CType(resources.GetObject("RibbonPage2.Image"), System.Drawing.Image)
        Me.RibbonPage2.Name = "RibbonPage2"
        Me.RibbonPage2.Text = "Caixa"
        '
        'RibbonPageGroup10
        '
        Me.RibbonPageGroup10.AllowTextClipping = False
        Me.RibbonPageGroup10.ItemLinks.Add(Me.BarButtonItem7)
        Me.RibbonPageGroup10.Name = "RibbonPageGroup10"
        Me.RibbonPageGroup10.ShowCaptionButton = False
        '
        'RibbonPageGroup11
        '
        Me.RibbonPageGroup11.AllowTextClipping = False
        Me.RibbonPageGroup11.ItemLinks.Add(Me.btnvisualizarcupons)
        Me.RibbonPageGroup11.Name = "RibbonPageGroup11"
        Me.RibbonPageGroup11.ShowCaptionButton = False
        '
        'RibbonPageGroup12
        '
        Me.RibbonPageGroup12.AllowTextClipping = False
        Me.RibbonPageGroup12.ItemLinks.Add(Me.BarButtonItem12)
        Me.RibbonPageGroup12.Name = "RibbonPageGroup12"
        Me.RibbonPageGroup12.ShowCaptionButton = False
        '
        'RibbonPageGroup13
        '
        Me.RibbonPageGroup13.AllowTextClipping = False
        Me.RibbonPageGroup13.ItemLinks.Add(Me.BarButtonItem13)
        Me.RibbonPageGroup13.Name = "RibbonPageGroup13"
        Me.RibbonPageGroup13.ShowCaptionButton = False
        '
        'RibbonPageGroup14
        '
        Me.RibbonPageGroup14.AllowTextClipping = False
        Me.RibbonPageGroup14.ItemLinks.Add(Me.BarButtonItem14)
        Me.RibbonPageGroup14.Name = "RibbonPageGroup14"
        Me.RibbonPageGroup14.ShowCaptionButton = False
        '
        'RibbonPageGroup15
        '
        Me.RibbonPageGroup15.AllowTextClipping = False
        Me.RibbonPageGroup15.ItemLinks.Add(Me.BarButtonItem15)
        Me.RibbonPageGroup15.Name = "RibbonPageGroup15"
        Me.RibbonPageGroup15.ShowCaptionButton = False
        '
        'RibbonPageGroup17
        '
        Me.RibbonPageGroup17.AllowTextClipping = False
        Me.RibbonPageGroup17.ItemLinks.Add(Me.BarButtonItem17)
        Me.RibbonPageGroup17.Name = "RibbonPageGroup17"
        Me.RibbonPageGroup17.ShowCaptionButton = False
        '
        'RibbonPageGroup18
        '
        Me.RibbonPageGroup18.AllowTextClipping = False
        Me.RibbonPageGroup18.ItemLinks.Add(Me.BarButtonItem2)
        Me.RibbonPageGroup18.Name = "RibbonPageGroup18"
        Me.RibbonPageGroup18.ShowCaptionButton = False
        '
        'RibbonPageGroup20
        '
        Me.RibbonPageGroup20.AllowTextClipping = False
        Me.RibbonPageGroup20.ItemLinks.Add(Me.BarButtonItem4)
        Me.RibbonPageGroup20.Name = "RibbonPageGroup20"
        Me.RibbonPageGroup20.ShowCaptionButton = False
        '
        'RibbonPageGroup21
        '
        Me.RibbonPageGroup21.AllowTextClipping = False
        Me.RibbonPageGroup21.ItemLinks.Add(Me.BarButtonItem5)
        Me.RibbonPageGroup21.Name = "RibbonPageGroup21"
        Me.RibbonPageGroup21.ShowCaptionButton = False
        '
        'RibbonPageGroup22
        '
        Me.RibbonPageGroup22.AllowTextClipping = False
        Me.RibbonPageGroup22.ItemLinks.Add(Me.BarButtonItem8)
        Me.RibbonPageGroup22.Name = "RibbonPageGroup22"
        Me.RibbonPageGroup22.ShowCaptionButton = False
        '
        'RibbonPageGroup24
        '
        Me.RibbonPageGroup24.AllowTextClipping = False
        Me.RibbonPageGroup24.ItemLinks.Add(Me.BarButtonItem10)
        Me.RibbonPageGroup24.Name = "RibbonPageGroup24"
        Me.RibbonPageGroup24.ShowCaptionButton = False
        '
        'RibbonPage3
        '
        Me.RibbonPage3.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup27, Me.RibbonPageGroup28, Me.RibbonPageGroup29, Me.RibbonPageGroup30, Me.RibbonPageGroup31, Me.RibbonPageGroup32, Me.RibbonPageGroup33, Me.RibbonPageGroup34, Me.RibbonPageGroup35, Me.RibbonPageGroup36, Me.RibbonPageGroup37, Me.RibbonPageGroup41})
        Me.RibbonPage3.Image = CType(resources.GetObject("RibbonPage3.Image"), System.Drawing.Image)
        Me.RibbonPage3.Name = "RibbonPage3"
        Me.RibbonPage3.Text = "Funções"
        Me.RibbonPage3.Visible = False
        '
        'RibbonPageGroup27
        '
        Me.RibbonPageGroup27.AllowTextClipping = False
        Me.RibbonPageGroup27.ItemLinks.Add(Me.BarButtonItem11)
        Me.RibbonPageGroup27.Name = "RibbonPageGroup27"
        Me.RibbonPageGroup27.ShowCaptionButton = False
        '
        'RibbonPageGroup28
        '
        Me.RibbonPageGroup28.AllowTextClipping = False
        Me.RibbonPageGroup28.ItemLinks.Add(Me.BarButtonItem16)
        Me.RibbonPageGroup28.Name = "RibbonPageGroup28"
        Me.RibbonPageGroup28.ShowCaptionButton = False
        '
        'RibbonPageGroup29
        '
        Me.RibbonPageGroup29.ItemLinks.Add(Me.BarButtonItem18)
        Me.RibbonPageGroup29.Name = "RibbonPageGroup29"
        Me.RibbonPageGroup29.ShowCaptionButton = False
        '
        'RibbonPageGroup30
        '
        Me.RibbonPageGroup30.AllowTextClipping = False
        Me.RibbonPageGroup30.ItemLinks.Add(Me.BarButtonItem19)
        Me.RibbonPageGroup30.Name = "RibbonPageGroup30"
        Me.RibbonPageGroup30.ShowCaptionButton = False
        '
        'RibbonPageGroup31
        '
        Me.RibbonPageGroup31.AllowTextClipping = False
        Me.RibbonPageGroup31.ItemLinks.Add(Me.btnagrupar)
        Me.RibbonPageGroup31.Name = "RibbonPageGroup31"
        Me.RibbonPageGroup31.ShowCaptionButton = False
        '
        'RibbonPageGroup32
        '
        Me.RibbonPageGroup32.AllowTextClipping = False
        Me.RibbonPageGroup32.ItemLinks.Add(Me.BarButtonItem20)
        Me.RibbonPageGroup32.Name = "RibbonPageGroup32"
        Me.RibbonPageGroup32.ShowCaptionButton = False
        '
        'RibbonPageGroup33
        '
        Me.RibbonPageGroup33.AllowTextClipping = False
        Me.RibbonPageGroup33.ItemLinks.Add(Me.BarButtonItem21)
        Me.RibbonPageGroup33.Name = "RibbonPageGroup33"
        Me.RibbonPageGroup33.ShowCaptionButton = False
        '
        'RibbonPageGroup34
        '
        Me.RibbonPageGroup34.AllowTextClipping = False
        Me.RibbonPageGroup34.ItemLinks.Add(Me.BarButtonItem22)
        Me.RibbonPageGroup34.Name = "RibbonPageGroup34"
        Me.RibbonPageGroup34.ShowCaptionButton = False
        '
        'RibbonPageGroup35
        '
        Me.RibbonPageGroup35.AllowTextClipping = False
        Me.RibbonPageGroup35.ItemLinks.Add(Me.BarButtonItem23)
        Me.RibbonPageGroup35.Name = "RibbonPageGroup35"
        Me.RibbonPageGroup35.ShowCaptionButton = False
        '
        'RibbonPageGroup36
        '
        Me.RibbonPageGroup36.AllowTextClipping = False
        Me.RibbonPageGroup36.ItemLinks.Add(Me.BarButtonItem24)
        Me.RibbonPageGroup36.Name = "RibbonPageGroup36"
        Me.RibbonPageGroup36.ShowCaptionButton = False
        '
        'RibbonPageGroup37
        '
        Me.RibbonPageGroup37.ItemLinks.Add(Me.BarButtonItem25)
        Me.RibbonPageGroup37.Name = "RibbonPageGroup37"
        Me.RibbonPageGroup37.ShowCaptionButton = False
        '
        'RibbonPageGroup41
        '
        Me.RibbonPageGroup41.AllowTextClipping = False
        Me.RibbonPageGroup41.ItemLinks.Add(Me.BarButtonItem29)
        Me.RibbonPageGroup41.Name = "RibbonPageGroup41"
        Me.RibbonPageGroup41.ShowCaptionButton = False
        '
        'RibbonPage4
        '
        Me.RibbonPage4.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup38, Me.RibbonPageGroup39, Me.RibbonPageGroup40})
        Me.RibbonPage4.Image = My.Resources.Resources.celular_36x36
        Me.RibbonPage4.Name = "RibbonPage4"
        Me.RibbonPage4.Text = "Mobile"
        '
        'RibbonPageGroup38
        '
        Me.RibbonPageGroup38.ItemLinks.Add(Me.BarButtonItem26)
        Me.RibbonPageGroup38.Name = "RibbonPageGroup38"
        Me.RibbonPageGroup38.ShowCaptionButton = False
        '
        'RibbonPageGroup39
        '
        Me.RibbonPageGroup39.AllowTextClipping = False
        Me.RibbonPageGroup39.ItemLinks.Add(Me.BarButtonItem27)
        Me.RibbonPageGroup39.Name = "RibbonPageGroup39"
        Me.RibbonPageGroup39.ShowCaptionButton = False
        '
        'RibbonPageGroup40
        '
        Me.RibbonPageGroup40.AllowTextClipping = False
        Me.RibbonPageGroup40.ItemLinks.Add(Me.BarButtonItem28)
        Me.RibbonPageGroup40.Name = "RibbonPageGroup40"
        Me.RibbonPageGroup40.ShowCaptionButton = False
        '
        'RibbonPage5
        '
        Me.RibbonPage5.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup42, Me.RibbonPageGroup43})
        Me.RibbonPage5.Image = My.Resources.Resources._32x32
        Me.RibbonPage5.Name = "RibbonPage5"
        Me.RibbonPage5.Text = "Tef"
        '
        'RibbonPageGroup42
        '
        Me.RibbonPageGroup42.AllowTextClipping = False
        Me.RibbonPageGroup42.ItemLinks.Add(Me.BarButtonItem30)
        Me.RibbonPageGroup42.Name = "RibbonPageGroup42"
        Me.RibbonPageGroup42.ShowCaptionButton = False
        '
        'RibbonPageGroup43
        '
        Me.RibbonPageGroup43.AllowTextClipping = False
        Me.RibbonPageGroup43.ItemLinks.Add(Me.BarButtonItem31)
        Me.RibbonPageGroup43.Name = "RibbonPageGroup43"
        Me.RibbonPageGroup43.ShowCaptionButton = False
        '
        'RibbonPage6
        '
        Me.RibbonPage6.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.RibbonPageGroup44, Me.RibbonPageGroup45, Me.RibbonPageGroup46, Me.RibbonPageGroup47, Me.RibbonPageGroup48, Me.RibbonPageGroup49})
        Me.RibbonPage6.Image = CType(resources.GetObject("RibbonPage6.Image"), System.Drawing.Image)
        Me.RibbonPage6.Name = "RibbonPage6"
        Me.RibbonPage6.Text = "Impressão"
        '
        'RibbonPageGroup44
        '
        Me.RibbonPageGroup44.AllowTextClipping = False
        Me.RibbonPageGroup44.ItemLinks.Add(Me.btnImpressaoProdutosComValor)
        Me.RibbonPageGroup44.Name = "RibbonPageGroup44"
        Me.RibbonPageGroup44.ShowCaptionButton = False
        '
        'RibbonPageGroup45
        '
        Me.RibbonPageGroup45.AllowTextClipping = False
        Me.RibbonPageGroup45.ItemLinks.Add(Me.btnImpressaoProdutosSemValor)
        Me.RibbonPageGroup45.Name = "RibbonPageGroup45"
        Me.RibbonPageGroup45.ShowCaptionButton = False
        '
        'RibbonPageGroup46
        '
        Me.RibbonPageGroup46.AllowTextClipping = False
        Me.RibbonPageGroup46.ItemLinks.Add(Me.btnImpressaoOperadores)
        Me.RibbonPageGroup46.Name = "RibbonPageGroup46"
        Me.RibbonPageGroup46.ShowCaptionButton = False
        '
        'RibbonPageGroup47
        '
        Me.RibbonPageGroup47.AllowTextClipping = False
        Me.RibbonPageGroup47.ItemLinks.Add(Me.btnImpressaoObs)
        Me.RibbonPageGroup47.Name = "RibbonPageGroup47"
        Me.RibbonPageGroup47.ShowCaptionButton = False
        '
        'RibbonPageGroup48
        '
        Me.RibbonPageGroup48.AllowTextClipping = False
        Me.RibbonPageGroup48.ItemLinks.Add(Me.btnImprimirResumo)
        Me.RibbonPageGroup48.Name = "RibbonPageGroup48"
        Me.RibbonPageGroup48.ShowCaptionButton = False
        '
        'RibbonPageGroup49
        '
        Me.RibbonPageGroup49.AllowTextClipping = False
    End Sub

End Class
