Partial Class frm_vendas_balcao
    Inherits DevExpress.XtraEditors.XtraForm

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_vendas_balcao))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem22 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem23 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem24 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem25 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem26 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem27 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem28 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem29 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem30 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem31 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem32 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem33 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem34 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem35 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem36 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem37 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem38 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem39 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem20 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem40 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip21 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem41 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem21 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem42 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.SimpleButton2.Text = "2"
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.Location = New System.Drawing.Point(7, 56)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(53, 40)
        Me.SimpleButton1.TabIndex = 110
        Me.SimpleButton1.Tag = "1"
        Me.SimpleButton1.Text = "1"
        Me.lbltotalprodutos.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltotalprodutos.Appearance.ForeColor = System.Drawing.Color.White
        Me.lbltotalprodutos.Appearance.Image = My.Resources.Resources.produto_valor1
        Me.lbltotalprodutos.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lbltotalprodutos.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbltotalprodutos.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lbltotalprodutos.Location = New System.Drawing.Point(175, 43)
        Me.lbltotalprodutos.Name = "lbltotalprodutos"
        Me.lbltotalprodutos.Padding = New System.Windows.Forms.Padding(30, 0, 10, 0)
        Me.lbltotalprodutos.Size = New System.Drawing.Size(308, 38)
        Me.lbltotalprodutos.TabIndex = 108
        Me.lbltotalprodutos.Text = "0,00"
        Me.lblsubtotal.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblsubtotal.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblsubtotal.Appearance.Image = My.Resources.Resources.subtotal_3
        Me.lblsubtotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblsubtotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblsubtotal.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblsubtotal.Location = New System.Drawing.Point(175, 7)
        Me.lblsubtotal.Name = "lblsubtotal"
        Me.lblsubtotal.Padding = New System.Windows.Forms.Padding(30, 0, 10, 0)
        Me.lblsubtotal.Size = New System.Drawing.Size(308, 38)
        Me.lblsubtotal.TabIndex = 109
        Me.lblsubtotal.Text = "0,00"
        Me.lbldesconto.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldesconto.Appearance.ForeColor = System.Drawing.Color.White
        Me.lbldesconto.Appearance.Image = My.Resources.Resources.desconto_valor
        Me.lbldesconto.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lbldesconto.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbldesconto.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lbldesconto.Location = New System.Drawing.Point(175, 80)
        Me.lbldesconto.Name = "lbldesconto"
        Me.lbldesconto.Padding = New System.Windows.Forms.Padding(30, 0, 10, 0)
        Me.lbldesconto.Size = New System.Drawing.Size(308, 38)
        Me.lbldesconto.TabIndex = 107
        Me.lbldesconto.Text = "0,00"
        Me.lblacrescimo.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblacrescimo.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblacrescimo.Appearance.Image = My.Resources.Resources.acrescimo_valor
        Me.lblacrescimo.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblacrescimo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblacrescimo.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblacrescimo.Location = New System.Drawing.Point(175, 117)
        Me.lblacrescimo.Name = "lblacrescimo"
        Me.lblacrescimo.Padding = New System.Windows.Forms.Padding(30, 0, 10, 0)
        Me.lblacrescimo.Size = New System.Drawing.Size(308, 38)
        Me.lblacrescimo.TabIndex = 106
        Me.lblacrescimo.Text = "0,00"
        Me.lblservico.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblservico.Appearance.ForeColor = System.Drawing.Color.White
        Me.lblservico.Appearance.Image = My.Resources.Resources.servico_total
        Me.lblservico.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lblservico.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblservico.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lblservico.Location = New System.Drawing.Point(175, 154)
        Me.lblservico.Name = "lblservico"
        Me.lblservico.Padding = New System.Windows.Forms.Padding(30, 0, 10, 0)
        Me.lblservico.Size = New System.Drawing.Size(308, 38)
        Me.lblservico.TabIndex = 105
        Me.lblservico.Text = "0,00"
        Me.lbltotal.Appearance.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltotal.Appearance.ForeColor = System.Drawing.Color.White
        Me.lbltotal.Appearance.Image = My.Resources.Resources.total_valor
        Me.lbltotal.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.lbltotal.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lbltotal.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.lbltotal.Location = New System.Drawing.Point(175, 191)
        Me.lbltotal.Name = "lbltotal"
        Me.lbltotal.Padding = New System.Windows.Forms.Padding(30, 0, 10, 0)
        Me.lbltotal.Size = New System.Drawing.Size(308, 38)
        Me.lbltotal.TabIndex = 101
        Me.lbltotal.Text = "0,00"
        Me.btnmais.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.btnmais.Appearance.Options.UseFont = True
        Me.btnmais.Image = CType(resources.GetObject("btnmais.Image"), System.Drawing.Image)
        Me.btnmais.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnmais.Location = New System.Drawing.Point(103, 7)
        Me.btnmais.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnmais.Name = "btnmais"
        Me.btnmais.Size = New System.Drawing.Size(42, 33)
        Me.btnmais.TabIndex = 82
        Me.lblitens.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.lblitens.BackColor = System.Drawing.Color.Transparent
        Me.lblitens.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblitens.ForeColor = System.Drawing.Color.White
        Me.lblitens.Location = New System.Drawing.Point(58, 29)
        Me.lblitens.Name = "lblitens"
        Me.lblitens.Size = New System.Drawing.Size(39, 18)
        Me.lblitens.TabIndex = 81
        Me.lblitens.Text = "1"
        Me.lblitens.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(7, 29)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 18)
        Me.Label2.TabIndex = 80
        Me.Label2.Text = "Itens:"
        Me.lblqtdpadrao.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.lblqtdpadrao.BackColor = System.Drawing.Color.Transparent
        Me.lblqtdpadrao.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblqtdpadrao.ForeColor = System.Drawing.Color.White
        Me.lblqtdpadrao.Location = New System.Drawing.Point(47, 7)
        Me.lblqtdpadrao.Name = "lblqtdpadrao"
        Me.lblqtdpadrao.Size = New System.Drawing.Size(50, 18)
        Me.lblqtdpadrao.TabIndex = 79
        Me.lblqtdpadrao.Text = "1"
        Me.lblqtdpadrao.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(7, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 18)
        Me.Label1.TabIndex = 78
        Me.Label1.Text = "Qtd:"
        Me.Panel1.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.CheckButton17)
        Me.Panel1.Controls.Add(Me.CheckButton16)
        Me.Panel1.Location = New System.Drawing.Point(984, 320)
        Me.Panel1.MaximumSize = New System.Drawing.Size(38, 0)
        Me.Panel1.MinimumSize = New System.Drawing.Size(38, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(38, 166)
        Me.Panel1.TabIndex = 28
        Me.CheckButton17.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CheckButton17.Image = CType(resources.GetObject("CheckButton17.Image"), System.Drawing.Image)
        Me.CheckButton17.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.CheckButton17.Location = New System.Drawing.Point(0, 122)
        Me.CheckButton17.LookAndFeel.SkinName = "McSkin"
        Me.CheckButton17.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CheckButton17.Name = "CheckButton17"
        Me.CheckButton17.Size = New System.Drawing.Size(38, 44)
        Me.CheckButton17.TabIndex = 43
        Me.CheckButton16.Dock = System.Windows.Forms.DockStyle.Top
        Me.CheckButton16.Image = CType(resources.GetObject("CheckButton16.Image"), System.Drawing.Image)
        Me.CheckButton16.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.CheckButton16.Location = New System.Drawing.Point(0, 0)
        Me.CheckButton16.LookAndFeel.SkinName = "McSkin"
        Me.CheckButton16.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CheckButton16.Name = "CheckButton16"
        Me.CheckButton16.Size = New System.Drawing.Size(38, 47)
        Me.CheckButton16.TabIndex = 42
        Me.Panel3.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Controls.Add(Me.CheckButton19)
        Me.Panel3.Controls.Add(Me.CheckButton18)
        Me.Panel3.Controls.Add(Me.btnbaixoprodutos)
        Me.Panel3.Controls.Add(Me.btncimaprodutos)
        Me.Panel3.Location = New System.Drawing.Point(984, 76)
        Me.Panel3.MaximumSize = New System.Drawing.Size(38, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(38, 240)
        Me.Panel3.TabIndex = 30
        Me.CheckButton19.Dock = System.Windows.Forms.DockStyle.Top
        Me.CheckButton19.Image = CType(resources.GetObject("CheckButton19.Image"), System.Drawing.Image)
        Me.CheckButton19.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.CheckButton19.Location = New System.Drawing.Point(0, 94)
        Me.CheckButton19.LookAndFeel.SkinName = "McSkin"
        Me.CheckButton19.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CheckButton19.Name = "CheckButton19"
        Me.CheckButton19.Size = New System.Drawing.Size(38, 47)
        ToolTipTitleItem1.Text = "Observação"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Inclui uma observação no Produto vendido, para possíveis ajustes."
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "Cydarel"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.CheckButton19.SuperTip = SuperToolTip1
        Me.CheckButton19.TabIndex = 45
        Me.CheckButton19.ToolTip = "Pesquisa de Produtos"
        Me.CheckButton18.Dock = System.Windows.Forms.DockStyle.Top
        Me.CheckButton18.Image = CType(resources.GetObject("CheckButton18.Image"), System.Drawing.Image)
        Me.CheckButton18.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.CheckButton18.Location = New System.Drawing.Point(0, 47)
        Me.CheckButton18.LookAndFeel.SkinName = "McSkin"
        Me.CheckButton18.LookAndFeel.UseDefaultLookAndFeel = False
        Me.CheckButton18.Name = "CheckButton18"
        Me.CheckButton18.Size = New System.Drawing.Size(38, 47)
        ToolTipTitleItem3.Text = "Pesquisa"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Realiza a procura de Produtos cadastrados."
        ToolTipTitleItem4.LeftIndent = 6
        ToolTipTitleItem4.Text = "Cydarel"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipTitleItem4)
        Me.CheckButton18.SuperTip = SuperToolTip2
        Me.CheckButton18.TabIndex = 44
        Me.CheckButton18.ToolTip = "Pesquisa de Produtos"
        Me.btnbaixoprodutos.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnbaixoprodutos.Image = CType(resources.GetObject("btnbaixoprodutos.Image"), System.Drawing.Image)
        Me.btnbaixoprodutos.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btnbaixoprodutos.Location = New System.Drawing.Point(0, 193)
        Me.btnbaixoprodutos.LookAndFeel.SkinName = "McSkin"
        Me.btnbaixoprodutos.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btnbaixoprodutos.Name = "btnbaixoprodutos"
        Me.btnbaixoprodutos.Size = New System.Drawing.Size(38, 47)
        Me.btnbaixoprodutos.TabIndex = 43
        Me.btncimaprodutos.Dock = System.Windows.Forms.DockStyle.Top
        Me.btncimaprodutos.Image = CType(resources.GetObject("btncimaprodutos.Image"), System.Drawing.Image)
        Me.btncimaprodutos.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.btncimaprodutos.Location = New System.Drawing.Point(0, 0)
        Me.btncimaprodutos.LookAndFeel.SkinName = "McSkin"
        Me.btncimaprodutos.LookAndFeel.UseDefaultLookAndFeel = False
        Me.btncimaprodutos.Name = "btncimaprodutos"
        Me.btncimaprodutos.Size = New System.Drawing.Size(38, 47)
        Me.btncimaprodutos.TabIndex = 42
        Me.ShapeContainer2.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer2.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer2.Name = "ShapeContainer2"
        Me.ShapeContainer2.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape2})
        Me.ShapeContainer2.Size = New System.Drawing.Size(1024, 720)
        Me.ShapeContainer2.TabIndex = 34
        Me.ShapeContainer2.TabStop = False
        Me.LineShape2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LineShape2.BorderColor = System.Drawing.SystemColors.Control
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = 0
        Me.LineShape2.X2 = 1540
        Me.LineShape2.Y1 = 121
        Me.LineShape2.Y2 = 118
        Me.RibbonControl1.ExpandCollapseItem.Id = 0
        Me.RibbonControl1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl1.ExpandCollapseItem, Me.BarButtonItem1, Me.btndesconto, Me.btncancelaultimo, Me.BarButtonItem6, Me.btnnovo, Me.btnidentificacao, Me.lblnumeropedido, Me.btnobsmenu, Me.btnmenufiscal1, Me.btnrecebimento, Me.lblgw, Me.lblstatus, Me.btnprocuraprodutomenu, Me.btngaveta, Me.BarButtonItem7, Me.btnvisualizarcupons, Me.BarButtonItem12, Me.BarButtonItem13, Me.BarButtonItem14, Me.BarButtonItem15, Me.btnpendura, Me.BarButtonItem17, Me.prbbarra, Me.BarButtonItem2, Me.BarButtonItem3, Me.BarButtonItem4, Me.BarButtonItem5, Me.BarButtonItem8, Me.BarButtonItem9, Me.BarButtonItem10, Me.lblhora, Me.btnpizza, Me.BarStaticItem1, Me.BarButtonItem11, Me.BarButtonItem16, Me.BarButtonItem18, Me.BarButtonItem19, Me.btnagrupar, Me.BarButtonItem20, Me.BarButtonItem21, Me.BarButtonItem22, Me.BarButtonItem23, Me.BarButtonItem24, Me.BarButtonItem25, Me.BarButtonItem26, Me.BarButtonItem27, Me.BarButtonItem28, Me.lblresumo, Me.BarButtonItem29, Me.BarButtonItem30, Me.BarButtonItem31, Me.btnImpressaoProdutosComValor, Me.btnImpressaoProdutosSemValor, Me.btnImpressaoOperadores, Me.btnImpressaoObs, Me.lblEmpresa, Me.lblNumeroCaixa, Me.btnImprimirResumo, Me.btnImprimirResumoMesa})
        Me.RibbonControl1.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl1.MaxItemId = 85
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.RibbonPage1, Me.RibbonPage2, Me.RibbonPage3, Me.RibbonPage4, Me.RibbonPage5, Me.RibbonPage6})
        Me.RibbonControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemProgressBar1, Me.RepositoryItemMarqueeProgressBar1})
        Me.RibbonControl1.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[True]
        Me.RibbonControl1.Size = New System.Drawing.Size(1024, 138)
        Me.RibbonControl1.StatusBar = Me.RibbonStatusBar1
        Me.RibbonControl1.ToolbarLocation = DevExpress.XtraBars.Ribbon.RibbonQuickAccessToolbarLocation.Hidden
        Me.BarButtonItem1.Caption = "RECEBER(F9)"
        Me.BarButtonItem1.Glyph = CType(resources.GetObject("BarButtonItem1.Glyph"), System.Drawing.Image)
        Me.BarButtonItem1.Id = 1
        Me.BarButtonItem1.LargeGlyph = CType(resources.GetObject("BarButtonItem1.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem1.Name = "BarButtonItem1"
        Me.btndesconto.Caption = "DESCONTO/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ACRÉSCIMO(F4)"
        Me.btndesconto.Glyph = CType(resources.GetObject("btndesconto.Glyph"), System.Drawing.Image)
        Me.btndesconto.Id = 2
        Me.btndesconto.LargeGlyph = CType(resources.GetObject("btndesconto.LargeGlyph"), System.Drawing.Image)
        Me.btndesconto.Name = "btndesconto"
        ToolTipTitleItem5.Text = "Desconto/Acréscimo"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Realize desconto ou acréscimo no produto"
        ToolTipTitleItem6.LeftIndent = 6
        ToolTipTitleItem6.Text = "Cydarel"
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        SuperToolTip3.Items.Add(ToolTipTitleItem6)
        Me.btndesconto.SuperTip = SuperToolTip3
        Me.btncancelaultimo.Caption = "ULTÍMO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ITEM(-)"
        Me.btncancelaultimo.Glyph = CType(resources.GetObject("btncancelaultimo.Glyph"), System.Drawing.Image)
        Me.btncancelaultimo.Id = 5
        Me.btncancelaultimo.LargeGlyph = CType(resources.GetObject("btncancelaultimo.LargeGlyph"), System.Drawing.Image)
        Me.btncancelaultimo.Name = "btncancelaultimo"
        ToolTipTitleItem7.Text = "Excluir"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Exclu-a o ultimo item lançado"
        ToolTipTitleItem8.LeftIndent = 6
        ToolTipTitleItem8.Text = "Cydarel"
        SuperToolTip4.Items.Add(ToolTipTitleItem7)
        SuperToolTip4.Items.Add(ToolTipItem4)
        SuperToolTip4.Items.Add(ToolTipTitleItem8)
        Me.btncancelaultimo.SuperTip = SuperToolTip4
        Me.BarButtonItem6.Caption = "Novo Pedido(F3)"
        Me.BarButtonItem6.Glyph = CType(resources.GetObject("BarButtonItem6.Glyph"), System.Drawing.Image)
        Me.BarButtonItem6.Id = 6
        Me.BarButtonItem6.LargeGlyph = CType(resources.GetObject("BarButtonItem6.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem6.Name = "BarButtonItem6"
        Me.btnnovo.Caption = "NOVO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FINALIZAR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btnnovo.Glyph = CType(resources.GetObject("btnnovo.Glyph"), System.Drawing.Image)
        Me.btnnovo.Id = 7
        Me.btnnovo.LargeGlyph = CType(resources.GetObject("btnnovo.LargeGlyph"), System.Drawing.Image)
        Me.btnnovo.Name = "btnnovo"
        ToolTipTitleItem9.Text = "Novo Pedido"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Inicializa um novo pedido no sistema"
        ToolTipTitleItem10.LeftIndent = 6
        ToolTipTitleItem10.Text = "Cydarel"
        SuperToolTip5.Items.Add(ToolTipTitleItem9)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipTitleItem10)
        Me.btnnovo.SuperTip = SuperToolTip5
        Me.btnidentificacao.Caption = "IDENTIFICAÇÃO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F1)"
        Me.btnidentificacao.Glyph = CType(resources.GetObject("btnidentificacao.Glyph"), System.Drawing.Image)
        Me.btnidentificacao.Id = 8
        Me.btnidentificacao.LargeGlyph = CType(resources.GetObject("btnidentificacao.LargeGlyph"), System.Drawing.Image)
        Me.btnidentificacao.Name = "btnidentificacao"
        ToolTipTitleItem11.Text = "Identificação"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Realiza a identificação do cliente para emissão do cupom fiscal."
        ToolTipTitleItem12.LeftIndent = 6
        ToolTipTitleItem12.Text = "Cydarel"
        SuperToolTip6.Items.Add(ToolTipTitleItem11)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipTitleItem12)
        Me.btnidentificacao.SuperTip = SuperToolTip6
        Me.lblnumeropedido.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.lblnumeropedido.AutoSize = DevExpress.XtraBars.BarStaticItemSize.None
        Me.lblnumeropedido.Id = 9
        Me.lblnumeropedido.Name = "lblnumeropedido"
        Me.lblnumeropedido.TextAlignment = System.Drawing.StringAlignment.Far
        Me.lblnumeropedido.Width = 100
        Me.btnobsmenu.Caption = "OBSERVAÇÃO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(*)"
        Me.btnobsmenu.Glyph = CType(resources.GetObject("btnobsmenu.Glyph"), System.Drawing.Image)
        Me.btnobsmenu.Id = 10
        Me.btnobsmenu.LargeGlyph = CType(resources.GetObject("btnobsmenu.LargeGlyph"), System.Drawing.Image)
        Me.btnobsmenu.Name = "btnobsmenu"
        ToolTipTitleItem13.Text = "Observação"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Inclui uma observação no Produto vendido, para possíveis ajustes."
        ToolTipTitleItem14.LeftIndent = 6
        ToolTipTitleItem14.Text = "Cydarel"
        SuperToolTip7.Items.Add(ToolTipTitleItem13)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipTitleItem14)
        Me.btnobsmenu.SuperTip = SuperToolTip7
        Me.btnmenufiscal1.Caption = "MENU " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FISCAL"
        Me.btnmenufiscal1.Glyph = CType(resources.GetObject("btnmenufiscal1.Glyph"), System.Drawing.Image)
        Me.btnmenufiscal1.Id = 12
        Me.btnmenufiscal1.LargeGlyph = CType(resources.GetObject("btnmenufiscal1.LargeGlyph"), System.Drawing.Image)
        Me.btnmenufiscal1.Name = "btnmenufiscal1"
        ToolTipTitleItem15.Text = "Fisco"
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = "Setor reservado para possíveis fiscalizações do fisco"
        ToolTipTitleItem16.LeftIndent = 6
        ToolTipTitleItem16.Text = "Cydarel"
        SuperToolTip8.Items.Add(ToolTipTitleItem15)
        SuperToolTip8.Items.Add(ToolTipItem8)
        SuperToolTip8.Items.Add(ToolTipTitleItem16)
        Me.btnmenufiscal1.SuperTip = SuperToolTip8
        Me.btnrecebimento.Caption = "RECEBER" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
        Me.btnrecebimento.Id = 13
        Me.btnrecebimento.LargeGlyph = My.Resources.Resources._32x32
        Me.btnrecebimento.Name = "btnrecebimento"
        ToolTipTitleItem17.Text = "Recebimento"
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = "Realize a baixa na venda."
        ToolTipTitleItem18.LeftIndent = 6
        ToolTipTitleItem18.Text = "Cydarel"
        SuperToolTip9.Items.Add(ToolTipTitleItem17)
        SuperToolTip9.Items.Add(ToolTipItem9)
        SuperToolTip9.Items.Add(ToolTipTitleItem18)
        Me.btnrecebimento.SuperTip = SuperToolTip9
        Me.lblgw.Caption = "Cydarel"
        Me.lblgw.Glyph = CType(resources.GetObject("lblgw.Glyph"), System.Drawing.Image)
        Me.lblgw.Id = 14
        Me.lblgw.ItemAppearance.Normal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblgw.ItemAppearance.Normal.Options.UseFont = True
        Me.lblgw.LargeGlyph = CType(resources.GetObject("lblgw.LargeGlyph"), System.Drawing.Image)
        Me.lblgw.Name = "lblgw"
        Me.lblgw.TextAlignment = System.Drawing.StringAlignment.Near
        Me.lblstatus.Id = 15
        Me.lblstatus.Name = "lblstatus"
        Me.lblstatus.TextAlignment = System.Drawing.StringAlignment.Near
        Me.btnprocuraprodutomenu.Caption = "CONSULTAR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PRODUTOS"
        Me.btnprocuraprodutomenu.Glyph = CType(resources.GetObject("btnprocuraprodutomenu.Glyph"), System.Drawing.Image)
        Me.btnprocuraprodutomenu.Id = 16
        Me.btnprocuraprodutomenu.LargeGlyph = CType(resources.GetObject("btnprocuraprodutomenu.LargeGlyph"), System.Drawing.Image)
        Me.btnprocuraprodutomenu.Name = "btnprocuraprodutomenu"
        ToolTipTitleItem19.Text = "Consulta"
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = "Realize a consulta dos produtos caso não encontre nas categorias."
        ToolTipTitleItem20.LeftIndent = 6
        ToolTipTitleItem20.Text = "Cydarel"
        SuperToolTip10.Items.Add(ToolTipTitleItem19)
        SuperToolTip10.Items.Add(ToolTipItem10)
        SuperToolTip10.Items.Add(ToolTipTitleItem20)
        Me.btnprocuraprodutomenu.SuperTip = SuperToolTip10
        Me.btngaveta.Caption = "GAVETA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F2)"
        Me.btngaveta.Glyph = CType(resources.GetObject("btngaveta.Glyph"), System.Drawing.Image)
        Me.btngaveta.Id = 17
        Me.btngaveta.LargeGlyph = CType(resources.GetObject("btngaveta.LargeGlyph"), System.Drawing.Image)
        Me.btngaveta.Name = "btngaveta"
        ToolTipTitleItem21.Text = "Gaveta"
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = "Abra a gaveta de dinheiro."
        ToolTipTitleItem22.LeftIndent = 6
        ToolTipTitleItem22.Text = "Cydarel"
        SuperToolTip11.Items.Add(ToolTipTitleItem21)
        SuperToolTip11.Items.Add(ToolTipItem11)
        SuperToolTip11.Items.Add(ToolTipTitleItem22)
        Me.btngaveta.SuperTip = SuperToolTip11
        Me.BarButtonItem7.Caption = "CALCELAR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ULTIMO CUPOM"
        Me.BarButtonItem7.Glyph = CType(resources.GetObject("BarButtonItem7.Glyph"), System.Drawing.Image)
        Me.BarButtonItem7.Id = 18
        Me.BarButtonItem7.LargeGlyph = CType(resources.GetObject("BarButtonItem7.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem7.Name = "BarButtonItem7"
        ToolTipTitleItem23.Text = "Cupom"
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = "Cancele o ultimo cupom fiscal recebido ( Lembrando que é possível excluir apenas " & _
            "o ultimo cupom)."
        ToolTipTitleItem24.LeftIndent = 6
        ToolTipTitleItem24.Text = "Cydarel"
        SuperToolTip12.Items.Add(ToolTipTitleItem23)
        SuperToolTip12.Items.Add(ToolTipItem12)
        SuperToolTip12.Items.Add(ToolTipTitleItem24)
        Me.BarButtonItem7.SuperTip = SuperToolTip12
        Me.btnvisualizarcupons.Caption = "VISUALIZAR" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CUPONS"
        Me.btnvisualizarcupons.Glyph = CType(resources.GetObject("btnvisualizarcupons.Glyph"), System.Drawing.Image)
        Me.btnvisualizarcupons.Id = 19
        Me.btnvisualizarcupons.LargeGlyph = CType(resources.GetObject("btnvisualizarcupons.LargeGlyph"), System.Drawing.Image)
        Me.btnvisualizarcupons.Name = "btnvisualizarcupons"
        ToolTipTitleItem25.Text = "Visualizar"
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = "Visualize todos os cupons recebidos no sistema, os produtos vendidos e o resumo d" & _
            "o caixa. "
        ToolTipTitleItem26.LeftIndent = 6
        ToolTipTitleItem26.Text = "Cydarel"
        SuperToolTip13.Items.Add(ToolTipTitleItem25)
        SuperToolTip13.Items.Add(ToolTipItem13)
        SuperToolTip13.Items.Add(ToolTipTitleItem26)
        Me.btnvisualizarcupons.SuperTip = SuperToolTip13
        Me.BarButtonItem12.Caption = "MENU " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FISCAL"
        Me.BarButtonItem12.Glyph = CType(resources.GetObject("BarButtonItem12.Glyph"), System.Drawing.Image)
        Me.BarButtonItem12.Id = 20
        Me.BarButtonItem12.LargeGlyph = CType(resources.GetObject("BarButtonItem12.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem12.Name = "BarButtonItem12"
        ToolTipTitleItem27.Text = "Fisco"
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = "Setor reservado para possíveis fiscalizações do fisco"
        ToolTipTitleItem28.LeftIndent = 6
        ToolTipTitleItem28.Text = "Cydarel"
        SuperToolTip14.Items.Add(ToolTipTitleItem27)
        SuperToolTip14.Items.Add(ToolTipItem14)
        SuperToolTip14.Items.Add(ToolTipTitleItem28)
        Me.BarButtonItem12.SuperTip = SuperToolTip14
        Me.BarButtonItem13.Caption = "TROCO EXTRA"
        Me.BarButtonItem13.Id = 21
        Me.BarButtonItem13.LargeGlyph = My.Resources.Resources.a_withdrawals_256
        Me.BarButtonItem13.Name = "BarButtonItem13"
        ToolTipTitleItem29.Text = "Troco"
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = "Inclua troco extra caso não tenha informado na tela de abertura de caixa"
        ToolTipTitleItem30.LeftIndent = 6
        ToolTipTitleItem30.Text = "Cydarel"
        SuperToolTip15.Items.Add(ToolTipTitleItem29)
        SuperToolTip15.Items.Add(ToolTipItem15)
        SuperToolTip15.Items.Add(ToolTipTitleItem30)
        Me.BarButtonItem13.SuperTip = SuperToolTip15
        Me.BarButtonItem14.Caption = "ZERA SENHA"
        Me.BarButtonItem14.Glyph = CType(resources.GetObject("BarButtonItem14.Glyph"), System.Drawing.Image)
        Me.BarButtonItem14.Id = 22
        Me.BarButtonItem14.LargeGlyph = CType(resources.GetObject("BarButtonItem14.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem14.Name = "BarButtonItem14"
        ToolTipTitleItem31.Text = "Senha"
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text = "Zere a senha de chamada de cliente (Lembrando que não é pode haver nenhuma venda " & _
            "realizada)."
        ToolTipTitleItem32.LeftIndent = 6
        ToolTipTitleItem32.Text = "Cydarel"
        SuperToolTip16.Items.Add(ToolTipTitleItem31)
        SuperToolTip16.Items.Add(ToolTipItem16)
        SuperToolTip16.Items.Add(ToolTipTitleItem32)
        Me.BarButtonItem14.SuperTip = SuperToolTip16
        Me.BarButtonItem15.Caption = "FECHAMENTO DE CAIXA(CTRL + F)"
        Me.BarButtonItem15.Glyph = CType(resources.GetObject("BarButtonItem15.Glyph"), System.Drawing.Image)
        Me.BarButtonItem15.Id = 23
        Me.BarButtonItem15.LargeGlyph = CType(resources.GetObject("BarButtonItem15.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem15.Name = "BarButtonItem15"
        ToolTipTitleItem33.Text = "Fechamento"
        ToolTipItem17.LeftIndent = 6
        ToolTipItem17.Text = "Realize o fechamento do seu caixa informando os valores que estão na sua gaveta."
        ToolTipTitleItem34.LeftIndent = 6
        ToolTipTitleItem34.Text = "Cydarel"
        SuperToolTip17.Items.Add(ToolTipTitleItem33)
        SuperToolTip17.Items.Add(ToolTipItem17)
        SuperToolTip17.Items.Add(ToolTipTitleItem34)
        Me.BarButtonItem15.SuperTip = SuperToolTip17
        Me.btnpendura.Caption = "PENDURA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(CTRL + P)"
        Me.btnpendura.Glyph = CType(resources.GetObject("btnpendura.Glyph"), System.Drawing.Image)
        Me.btnpendura.Id = 24
        Me.btnpendura.LargeGlyph = CType(resources.GetObject("btnpendura.LargeGlyph"), System.Drawing.Image)
        Me.btnpendura.Name = "btnpendura"
        ToolTipTitleItem35.Text = "Pendura"
        ToolTipItem18.LeftIndent = 6
        ToolTipItem18.Text = "Setor de controle de contas assinadas por clientes cadastrados."
        ToolTipTitleItem36.LeftIndent = 6
        ToolTipTitleItem36.Text = "Cydarel"
        SuperToolTip18.Items.Add(ToolTipTitleItem35)
        SuperToolTip18.Items.Add(ToolTipItem18)
        SuperToolTip18.Items.Add(ToolTipTitleItem36)
        Me.btnpendura.SuperTip = SuperToolTip18
        Me.BarButtonItem17.Caption = "PAGAMENTO/" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "RETIRADA"
        Me.BarButtonItem17.Glyph = CType(resources.GetObject("BarButtonItem17.Glyph"), System.Drawing.Image)
        Me.BarButtonItem17.Id = 25
        Me.BarButtonItem17.LargeGlyph = CType(resources.GetObject("BarButtonItem17.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem17.Name = "BarButtonItem17"
        ToolTipTitleItem37.Text = "Pagamento / Retirada"
        ToolTipItem19.LeftIndent = 6
        ToolTipItem19.Text = "Realize pagamentos ou retiradas do seu caixa somente é permitido a saída de:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DINHEIRO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "CHEQUE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "REPIQUE"
        ToolTipTitleItem38.LeftIndent = 6
        ToolTipTitleItem38.Text = "Cydarel"
        SuperToolTip19.Items.Add(ToolTipTitleItem37)
        SuperToolTip19.Items.Add(ToolTipItem19)
        SuperToolTip19.Items.Add(ToolTipTitleItem38)
        Me.BarButtonItem17.SuperTip = SuperToolTip19
        Me.prbbarra.Edit = Me.RepositoryItemMarqueeProgressBar1
        Me.prbbarra.Id = 27
        Me.prbbarra.Name = "prbbarra"
        Me.prbbarra.Width = 200
        Me.RepositoryItemMarqueeProgressBar1.Name = "RepositoryItemMarqueeProgressBar1"
        Me.BarButtonItem2.Caption = "REPIQUE" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(CTRL + R)"
        Me.BarButtonItem2.Glyph = CType(resources.GetObject("BarButtonItem2.Glyph"), System.Drawing.Image)
        Me.BarButtonItem2.Id = 28
        Me.BarButtonItem2.LargeGlyph = CType(resources.GetObject("BarButtonItem2.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem2.Name = "BarButtonItem2"
        ToolTipTitleItem39.Text = "Repique"
        ToolTipItem20.LeftIndent = 6
        ToolTipItem20.Text = "Inclua caixinha que o cliente deixou a mais para o atendente."
        ToolTipTitleItem40.LeftIndent = 6
        ToolTipTitleItem40.Text = "Cydarel"
        SuperToolTip20.Items.Add(ToolTipTitleItem39)
        SuperToolTip20.Items.Add(ToolTipItem20)
        SuperToolTip20.Items.Add(ToolTipTitleItem40)
        Me.BarButtonItem2.SuperTip = SuperToolTip20
        Me.BarButtonItem3.Caption = "ESPERA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Ctrl + E)"
        Me.BarButtonItem3.Glyph = CType(resources.GetObject("BarButtonItem3.Glyph"), System.Drawing.Image)
        Me.BarButtonItem3.Id = 29
        Me.BarButtonItem3.LargeGlyph = CType(resources.GetObject("BarButtonItem3.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem3.Name = "BarButtonItem3"
        ToolTipTitleItem41.Text = "Espera"
        ToolTipItem21.LeftIndent = 6
        ToolTipItem21.Text = "Para agilizar a venda no módulo balcão grave o pedido do cliente e continue poste" & _
            "riormente."
        ToolTipTitleItem42.LeftIndent = 6
        ToolTipTitleItem42.Text = "Cydarel"
        SuperToolTip21.Items.Add(ToolTipTitleItem41)
        SuperToolTip21.Items.Add(ToolTipItem21)
        SuperToolTip21.Items.Add(ToolTipTitleItem42)
        Me.BarButtonItem3.SuperTip = SuperToolTip21
        Me.BarButtonItem4.Caption = "REIMPRIMIR FECHAMENTO"
        Me.BarButtonItem4.Glyph = CType(resources.GetObject("BarButtonItem4.Glyph"), System.Drawing.Image)
        Me.BarButtonItem4.Id = 30
        Me.BarButtonItem4.LargeGlyph = CType(resources.GetObject("BarButtonItem4.LargeGlyph"), System.Drawing.Image)
        Me.BarButtonItem4.Name = "BarButtonItem4"

    End Sub

End Class
