Namespace evrafen_relatoriofichatecnicaTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class gw_estoque_fichatecnicaTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As MySql.Data.MySqlClient.MySqlDataAdapter
        
        Private _connection As MySql.Data.MySqlClient.MySqlConnection
        
        Private _transaction As MySql.Data.MySqlClient.MySqlTransaction
        
        Private _commandCollection() As MySql.Data.MySqlClient.MySqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As MySql.Data.MySqlClient.MySqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As MySql.Data.MySqlClient.MySqlConnection
            Get
                If (Me._connection Is Nothing) Then
                    Me.InitConnection
                End If
                Return Me._connection
            End Get
            Set
                Me._connection = value
                If (Not (Me.Adapter.InsertCommand) Is Nothing) Then
                    Me.Adapter.InsertCommand.Connection = value
                End If
                If (Not (Me.Adapter.DeleteCommand) Is Nothing) Then
                    Me.Adapter.DeleteCommand.Connection = value
                End If
                If (Not (Me.Adapter.UpdateCommand) Is Nothing) Then
                    Me.Adapter.UpdateCommand.Connection = value
                End If
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    If (Not (Me.CommandCollection(i)) Is Nothing) Then
                        CType(Me.CommandCollection(i),MySql.Data.MySqlClient.MySqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Transaction() As MySql.Data.MySqlClient.MySqlTransaction
            Get
                Return Me._transaction
            End Get
            Set
                Me._transaction = value
                Dim i As Integer = 0
                Do While (i < Me.CommandCollection.Length)
                    Me.CommandCollection(i).Transaction = Me._transaction
                    i = (i + 1)
                Loop
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.DeleteCommand) Is Nothing)) Then
                    Me.Adapter.DeleteCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.InsertCommand) Is Nothing)) Then
                    Me.Adapter.InsertCommand.Transaction = Me._transaction
                End If
                If ((Not (Me.Adapter) Is Nothing)  _
                            AndAlso (Not (Me.Adapter.UpdateCommand) Is Nothing)) Then
                    Me.Adapter.UpdateCommand.Transaction = Me._transaction
                End If
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected ReadOnly Property CommandCollection() As MySql.Data.MySqlClient.MySqlCommand()
            Get
                If (Me._commandCollection Is Nothing) Then
                    Me.InitCommandCollection
                End If
                Return Me._commandCollection
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ClearBeforeFill() As Boolean
            Get
                Return Me._clearBeforeFill
            End Get
            Set
                Me._clearBeforeFill = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitAdapter()
            Me._adapter = New MySql.Data.MySqlClient.MySqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "gw_estoque_fichatecnica"
            tableMapping.ColumnMappings.Add("id", "id")
            tableMapping.ColumnMappings.Add("idloja", "idloja")
            tableMapping.ColumnMappings.Add("numero_caixa", "numero_caixa")
            tableMapping.ColumnMappings.Add("codigo_operador", "codigo_operador")
            tableMapping.ColumnMappings.Add("nome_operador", "nome_operador")
            tableMapping.ColumnMappings.Add("excluido", "excluido")
            tableMapping.ColumnMappings.Add("datahora", "datahora")
            tableMapping.ColumnMappings.Add("codigo_produtomaster", "codigo_produtomaster")
            tableMapping.ColumnMappings.Add("descricao_produtomaster", "descricao_produtomaster")
            tableMapping.ColumnMappings.Add("grupo_master", "grupo_master")
            tableMapping.ColumnMappings.Add("subgrupo_master", "subgrupo_master")
            tableMapping.ColumnMappings.Add("und_master", "und_master")
            tableMapping.ColumnMappings.Add("codigo_insumo", "codigo_insumo")
            tableMapping.ColumnMappings.Add("descricao_insumo", "descricao_insumo")
            tableMapping.ColumnMappings.Add("grupo_insumo", "grupo_insumo")
            tableMapping.ColumnMappings.Add("subgrupo_insumo", "subgrupo_insumo")
            tableMapping.ColumnMappings.Add("und_insumo", "und_insumo")
            tableMapping.ColumnMappings.Add("preco_compra", "preco_compra")
            tableMapping.ColumnMappings.Add("qtd", "qtd")
            tableMapping.ColumnMappings.Add("valor_custo", "valor_custo")
            tableMapping.ColumnMappings.Add("valor_bruto", "valor_bruto")
            tableMapping.ColumnMappings.Add("fator", "fator")
            tableMapping.ColumnMappings.Add("und_vendainsumo", "und_vendainsumo")
            tableMapping.ColumnMappings.Add("rendimento_bruto", "rendimento_bruto")
            tableMapping.ColumnMappings.Add("opcao_perda", "opcao_perda")
            tableMapping.ColumnMappings.Add("valor_perda", "valor_perda")
            tableMapping.ColumnMappings.Add("rendimento_liquido", "rendimento_liquido")
            Me._adapter.TableMappings.Add(tableMapping)
            Me._adapter.DeleteCommand = New MySql.Data.MySqlClient.MySqlCommand()
            Me._adapter.DeleteCommand.Connection = Me.Connection
            Me._adapter.DeleteCommand.CommandText = "DELETE FROM `gw_estoque_fichatecnica` WHERE ((`id` = @p1) AND (`idloja` = @p2) A"& _ 
                "ND (`numero_caixa` = @p3) AND (`codigo_operador` = @p4) AND (`nome_operador` = @"& _ 
                "p5) AND (`excluido` = @p6) AND (`datahora` = @p7) AND (`codigo_produtomaster` = "& _ 
                "@p8) AND (`descricao_produtomaster` = @p9) AND (`grupo_master` = @p10) AND (`sub"& _ 
                "grupo_master` = @p11) AND (`und_master` = @p12) AND (`codigo_insumo` = @p13) AND"& _ 
                " (`descricao_insumo` = @p14) AND (`grupo_insumo` = @p15) AND (`subgrupo_insumo` "& _ 
                "= @p16) AND (`und_insumo` = @p17) AND (`preco_compra` = @p18) AND (`qtd` = @p19)"& _ 
                " AND (`valor_custo` = @p20) AND (`valor_bruto` = @p21) AND (`fator` = @p22) AND "& _ 
                "(`und_vendainsumo` = @p23) AND (`rendimento_bruto` = @p24) AND (`opcao_perda` = "& _ 
                "@p25) AND (`valor_perda` = @p26) AND (`rendimento_liquido` = @p27))"
            Me._adapter.DeleteCommand.CommandType = Global.System.Data.CommandType.Text
            Dim param As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param.ParameterName = "@p1"
            param.DbType = Global.System.Data.DbType.Int64
            param.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.Int64
            param.IsNullable = true
            param.SourceColumn = "id"
            param.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param)
            Dim param1 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param1.ParameterName = "@p2"
            param1.DbType = Global.System.Data.DbType.Int64
            param1.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.Int64
            param1.IsNullable = true
            param1.SourceColumn = "idloja"
            param1.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param1)
            Dim param2 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param2.ParameterName = "@p3"
            param2.DbType = Global.System.Data.DbType.Int64
            param2.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.Int64
            param2.IsNullable = true
            param2.SourceColumn = "numero_caixa"
            param2.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param2)
            Dim param3 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param3.ParameterName = "@p4"
            param3.DbType = Global.System.Data.DbType.Int64
            param3.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.Int64
            param3.IsNullable = true
            param3.SourceColumn = "codigo_operador"
            param3.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param3)
            Dim param4 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param4.ParameterName = "@p5"
            param4.DbType = Global.System.Data.DbType.[String]
            param4.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param4.IsNullable = true
            param4.SourceColumn = "nome_operador"
            param4.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param4)
            Dim param5 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param5.ParameterName = "@p6"
            param5.DbType = Global.System.Data.DbType.Int32
            param5.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.Int32
            param5.IsNullable = true
            param5.SourceColumn = "excluido"
            param5.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param5)
            Dim param6 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param6.ParameterName = "@p7"
            param6.DbType = Global.System.Data.DbType.DateTime
            param6.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.DateTime
            param6.IsNullable = true
            param6.SourceColumn = "datahora"
            param6.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param6)
            Dim param7 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param7.ParameterName = "@p8"
            param7.DbType = Global.System.Data.DbType.Int64
            param7.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.Int64
            param7.IsNullable = true
            param7.SourceColumn = "codigo_produtomaster"
            param7.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param7)
            Dim param8 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param8.ParameterName = "@p9"
            param8.DbType = Global.System.Data.DbType.[String]
            param8.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param8.IsNullable = true
            param8.SourceColumn = "descricao_produtomaster"
            param8.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param8)
            Dim param9 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param9.ParameterName = "@p10"
            param9.DbType = Global.System.Data.DbType.[String]
            param9.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param9.IsNullable = true
            param9.SourceColumn = "grupo_master"
            param9.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param9)
            Dim param10 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param10.ParameterName = "@p11"
            param10.DbType = Global.System.Data.DbType.[String]
            param10.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param10.IsNullable = true
            param10.SourceColumn = "subgrupo_master"
            param10.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param10)
            Dim param11 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param11.ParameterName = "@p12"
            param11.DbType = Global.System.Data.DbType.[String]
            param11.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param11.IsNullable = true
            param11.SourceColumn = "und_master"
            param11.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param11)
            Dim param12 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param12.ParameterName = "@p13"
            param12.DbType = Global.System.Data.DbType.Int64
            param12.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.Int64
            param12.IsNullable = true
            param12.SourceColumn = "codigo_insumo"
            param12.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param12)
            Dim param13 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param13.ParameterName = "@p14"
            param13.DbType = Global.System.Data.DbType.[String]
            param13.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param13.IsNullable = true
            param13.SourceColumn = "descricao_insumo"
            param13.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param13)
            Dim param14 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param14.ParameterName = "@p15"
            param14.DbType = Global.System.Data.DbType.[String]
            param14.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param14.IsNullable = true
            param14.SourceColumn = "grupo_insumo"
            param14.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param14)
            Dim param15 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param15.ParameterName = "@p16"
            param15.DbType = Global.System.Data.DbType.[String]
            param15.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param15.IsNullable = true
            param15.SourceColumn = "subgrupo_insumo"
            param15.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param15)
            Dim param16 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param16.ParameterName = "@p17"
            param16.DbType = Global.System.Data.DbType.[String]
            param16.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param16.IsNullable = true
            param16.SourceColumn = "und_insumo"
            param16.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param16)
            Dim param17 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param17.ParameterName = "@p18"
            param17.DbType = Global.System.Data.DbType.[Double]
            param17.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.[Double]
            param17.IsNullable = true
            param17.SourceColumn = "preco_compra"
            param17.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param17)
            Dim param18 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param18.ParameterName = "@p19"
            param18.DbType = Global.System.Data.DbType.[Double]
            param18.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.[Double]
            param18.IsNullable = true
            param18.SourceColumn = "qtd"
            param18.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param18)
            Dim param19 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param19.ParameterName = "@p20"
            param19.DbType = Global.System.Data.DbType.[Double]
            param19.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.[Double]
            param19.IsNullable = true
            param19.SourceColumn = "valor_custo"
            param19.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param19)
            Dim param20 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param20.ParameterName = "@p21"
            param20.DbType = Global.System.Data.DbType.[Double]
            param20.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.[Double]
            param20.IsNullable = true
            param20.SourceColumn = "valor_bruto"
            param20.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param20)
            Dim param21 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param21.ParameterName = "@p22"
            param21.DbType = Global.System.Data.DbType.[Double]
            param21.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.[Double]
            param21.IsNullable = true
            param21.SourceColumn = "fator"
            param21.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param21)
            Dim param22 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param22.ParameterName = "@p23"
            param22.DbType = Global.System.Data.DbType.[String]
            param22.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param22.IsNullable = true
            param22.SourceColumn = "und_vendainsumo"
            param22.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param22)
            Dim param23 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param23.ParameterName = "@p24"
            param23.DbType = Global.System.Data.DbType.[Double]
            param23.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.[Double]
            param23.IsNullable = true
            param23.SourceColumn = "rendimento_bruto"
            param23.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param23)
            Dim param24 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param24.ParameterName = "@p25"
            param24.DbType = Global.System.Data.DbType.Int32
            param24.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.Int32
            param24.IsNullable = true
            param24.SourceColumn = "opcao_perda"
            param24.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param24)
            Dim param25 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param25.ParameterName = "@p26"
            param25.DbType = Global.System.Data.DbType.[Double]
            param25.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.[Double]
            param25.IsNullable = true
            param25.SourceColumn = "valor_perda"
            param25.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param25)
            Dim param26 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param26.ParameterName = "@p27"
            param26.DbType = Global.System.Data.DbType.[Double]
            param26.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.[Double]
            param26.IsNullable = true
            param26.SourceColumn = "rendimento_liquido"
            param26.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.DeleteCommand.Parameters.Add(param26)
            Me._adapter.InsertCommand = New MySql.Data.MySqlClient.MySqlCommand()
            Me._adapter.InsertCommand.Connection = Me.Connection
            Me._adapter.InsertCommand.CommandText = "INSERT INTO `gw_estoque_fichatecnica` (`idloja`, `numero_caixa`, `codigo_operador"& _ 
                "`, `nome_operador`, `excluido`, `datahora`, `codigo_produtomaster`, `descricao_p"& _ 
                "rodutomaster`, `grupo_master`, `subgrupo_master`, `und_master`, `codigo_insumo`,"& _ 
                " `descricao_insumo`, `grupo_insumo`, `subgrupo_insumo`, `und_insumo`, `preco_com"& _ 
                "pra`, `qtd`, `valor_custo`, `valor_bruto`, `fator`, `und_vendainsumo`, `rendimen"& _ 
                "to_bruto`, `opcao_perda`, `valor_perda`, `rendimento_liquido`) VALUES (@p1, @p2,"& _ 
                " @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14, @p15, @p16, @p1"& _ 
                "7, @p18, @p19, @p20, @p21, @p22, @p23, @p24, @p25, @p26)"
            Me._adapter.InsertCommand.CommandType = Global.System.Data.CommandType.Text
            Dim param27 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param27.ParameterName = "@p1"
            param27.DbType = Global.System.Data.DbType.Int64
            param27.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.Int64
            param27.IsNullable = true
            param27.SourceColumn = "idloja"
            Me._adapter.InsertCommand.Parameters.Add(param27)
            Dim param28 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param28.ParameterName = "@p2"
            param28.DbType = Global.System.Data.DbType.Int64
            param28.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.Int64
            param28.IsNullable = true
            param28.SourceColumn = "numero_caixa"
            Me._adapter.InsertCommand.Parameters.Add(param28)
            Dim param29 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param29.ParameterName = "@p3"
            param29.DbType = Global.System.Data.DbType.Int64
            param29.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.Int64
            param29.IsNullable = true
            param29.SourceColumn = "codigo_operador"
            Me._adapter.InsertCommand.Parameters.Add(param29)
            Dim param30 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param30.ParameterName = "@p4"
            param30.DbType = Global.System.Data.DbType.[String]
            param30.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param30.IsNullable = true
            param30.SourceColumn = "nome_operador"
            Me._adapter.InsertCommand.Parameters.Add(param30)
            Dim param31 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param31.ParameterName = "@p5"
            param31.DbType = Global.System.Data.DbType.Int32
            param31.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.Int32
            param31.IsNullable = true
            param31.SourceColumn = "excluido"
            Me._adapter.InsertCommand.Parameters.Add(param31)
            Dim param32 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param32.ParameterName = "@p6"
            param32.DbType = Global.System.Data.DbType.DateTime
            param32.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.DateTime
            param32.IsNullable = true
            param32.SourceColumn = "datahora"
            Me._adapter.InsertCommand.Parameters.Add(param32)
            Dim param33 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param33.ParameterName = "@p7"
            param33.DbType = Global.System.Data.DbType.Int64
            param33.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.Int64
            param33.IsNullable = true
            param33.SourceColumn = "codigo_produtomaster"
            Me._adapter.InsertCommand.Parameters.Add(param33)
            Dim param34 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param34.ParameterName = "@p8"
            param34.DbType = Global.System.Data.DbType.[String]
            param34.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param34.IsNullable = true
            param34.SourceColumn = "descricao_produtomaster"
            Me._adapter.InsertCommand.Parameters.Add(param34)
            Dim param35 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param35.ParameterName = "@p9"
            param35.DbType = Global.System.Data.DbType.[String]
            param35.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param35.IsNullable = true
            param35.SourceColumn = "grupo_master"
            Me._adapter.InsertCommand.Parameters.Add(param35)
            Dim param36 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param36.ParameterName = "@p10"
            param36.DbType = Global.System.Data.DbType.[String]
            param36.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param36.IsNullable = true
            param36.SourceColumn = "subgrupo_master"
            Me._adapter.InsertCommand.Parameters.Add(param36)
            Dim param37 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param37.ParameterName = "@p11"
            param37.DbType = Global.System.Data.DbType.[String]
            param37.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param37.IsNullable = true
            param37.SourceColumn = "und_master"
            Me._adapter.InsertCommand.Parameters.Add(param37)
            Dim param38 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param38.ParameterName = "@p12"
            param38.DbType = Global.System.Data.DbType.Int64
            param38.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.Int64
            param38.IsNullable = true
            param38.SourceColumn = "codigo_insumo"
            Me._adapter.InsertCommand.Parameters.Add(param38)
            Dim param39 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param39.ParameterName = "@p13"
            param39.DbType = Global.System.Data.DbType.[String]
            param39.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param39.IsNullable = true
            param39.SourceColumn = "descricao_insumo"
            Me._adapter.InsertCommand.Parameters.Add(param39)
            Dim param40 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param40.ParameterName = "@p14"
            param40.DbType = Global.System.Data.DbType.[String]
            param40.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param40.IsNullable = true
            param40.SourceColumn = "grupo_insumo"
            Me._adapter.InsertCommand.Parameters.Add(param40)
            Dim param41 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param41.ParameterName = "@p15"
            param41.DbType = Global.System.Data.DbType.[String]
            param41.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param41.IsNullable = true
            param41.SourceColumn = "subgrupo_insumo"
            Me._adapter.InsertCommand.Parameters.Add(param41)
            Dim param42 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param42.ParameterName = "@p16"
            param42.DbType = Global.System.Data.DbType.[String]
            param42.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param42.IsNullable = true
            param42.SourceColumn = "und_insumo"
            Me._adapter.InsertCommand.Parameters.Add(param42)
            Dim param43 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param43.ParameterName = "@p17"
            param43.DbType = Global.System.Data.DbType.[Double]
            param43.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.[Double]
            param43.IsNullable = true
            param43.SourceColumn = "preco_compra"
            Me._adapter.InsertCommand.Parameters.Add(param43)
            Dim param44 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param44.ParameterName = "@p18"
            param44.DbType = Global.System.Data.DbType.[Double]
            param44.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.[Double]
            param44.IsNullable = true
            param44.SourceColumn = "qtd"
            Me._adapter.InsertCommand.Parameters.Add(param44)
            Dim param45 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param45.ParameterName = "@p19"
            param45.DbType = Global.System.Data.DbType.[Double]
            param45.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.[Double]
            param45.IsNullable = true
            param45.SourceColumn = "valor_custo"
            Me._adapter.InsertCommand.Parameters.Add(param45)
            Dim param46 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param46.ParameterName = "@p20"
            param46.DbType = Global.System.Data.DbType.[Double]
            param46.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.[Double]
            param46.IsNullable = true
            param46.SourceColumn = "valor_bruto"
            Me._adapter.InsertCommand.Parameters.Add(param46)
            Dim param47 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param47.ParameterName = "@p21"
            param47.DbType = Global.System.Data.DbType.[Double]
            param47.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.[Double]
            param47.IsNullable = true
            param47.SourceColumn = "fator"
            Me._adapter.InsertCommand.Parameters.Add(param47)
            Dim param48 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param48.ParameterName = "@p22"
            param48.DbType = Global.System.Data.DbType.[String]
            param48.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param48.IsNullable = true
            param48.SourceColumn = "und_vendainsumo"
            Me._adapter.InsertCommand.Parameters.Add(param48)
            Dim param49 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param49.ParameterName = "@p23"
            param49.DbType = Global.System.Data.DbType.[Double]
            param49.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.[Double]
            param49.IsNullable = true
            param49.SourceColumn = "rendimento_bruto"
            Me._adapter.InsertCommand.Parameters.Add(param49)
            Dim param50 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param50.ParameterName = "@p24"
            param50.DbType = Global.System.Data.DbType.Int32
            param50.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.Int32
            param50.IsNullable = true
            param50.SourceColumn = "opcao_perda"
            Me._adapter.InsertCommand.Parameters.Add(param50)
            Dim param51 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param51.ParameterName = "@p25"
            param51.DbType = Global.System.Data.DbType.[Double]
            param51.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.[Double]
            param51.IsNullable = true
            param51.SourceColumn = "valor_perda"
            Me._adapter.InsertCommand.Parameters.Add(param51)
            Dim param52 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param52.ParameterName = "@p26"
            param52.DbType = Global.System.Data.DbType.[Double]
            param52.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.[Double]
            param52.IsNullable = true
            param52.SourceColumn = "rendimento_liquido"
            Me._adapter.InsertCommand.Parameters.Add(param52)
            Me._adapter.UpdateCommand = New MySql.Data.MySqlClient.MySqlCommand()
            Me._adapter.UpdateCommand.Connection = Me.Connection
            Me._adapter.UpdateCommand.CommandText = "UPDATE `gw_estoque_fichatecnica` SET `idloja` = @p1, `numero_caixa` = @p2, `codig"& _ 
                "o_operador` = @p3, `nome_operador` = @p4, `excluido` = @p5, `datahora` = @p6, `c"& _ 
                "odigo_produtomaster` = @p7, `descricao_produtomaster` = @p8, `grupo_master` = @p"& _ 
                "9, `subgrupo_master` = @p10, `und_master` = @p11, `codigo_insumo` = @p12, `descr"& _ 
                "icao_insumo` = @p13, `grupo_insumo` = @p14, `subgrupo_insumo` = @p15, `und_insum"& _ 
                "o` = @p16, `preco_compra` = @p17, `qtd` = @p18, `valor_custo` = @p19, `valor_bru"& _ 
                "to` = @p20, `fator` = @p21, `und_vendainsumo` = @p22, `rendimento_bruto` = @p23,"& _ 
                " `opcao_perda` = @p24, `valor_perda` = @p25, `rendimento_liquido` = @p26 WHERE ("& _ 
                "(`id` = @p27) AND (`idloja` = @p28) AND (`numero_caixa` = @p29) AND (`codigo_ope"& _ 
                "rador` = @p30) AND (`nome_operador` = @p31) AND (`excluido` = @p32) AND (`datahor"& _ 
                "a` = @p33) AND (`codigo_produtomaster` = @p34) AND (`descricao_produtomaster` = "& _ 
                "@p35) AND (`grupo_master` = @p36) AND (`subgrupo_master` = @p37) AND (`und_master"& _ 
                "` = @p38) AND (`codigo_insumo` = @p39) AND (`descricao_insumo` = @p40) AND (`gru"& _ 
                "po_insumo` = @p41) AND (`subgrupo_insumo` = @p42) AND (`und_insumo` = @p43) AND "& _ 
                "(`preco_compra` = @p44) AND (`qtd` = @p45) AND (`valor_custo` = @p46) AND (`valo"& _ 
                "r_bruto` = @p47) AND (`fator` = @p48) AND (`und_vendainsumo` = @p49) AND (`rendi"& _ 
                "mento_bruto` = @p50) AND (`opcao_perda` = @p51) AND (`valor_perda` = @p52) AND ("& _ 
                "`rendimento_liquido` = @p53))"
            Me._adapter.UpdateCommand.CommandType = Global.System.Data.CommandType.Text
            Dim param53 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param53.ParameterName = "@p1"
            param53.DbType = Global.System.Data.DbType.Int64
            param53.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.Int64
            param53.IsNullable = true
            param53.SourceColumn = "idloja"
            Me._adapter.UpdateCommand.Parameters.Add(param53)
            Dim param54 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param54.ParameterName = "@p2"
            param54.DbType = Global.System.Data.DbType.Int64
            param54.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.Int64
            param54.IsNullable = true
            param54.SourceColumn = "numero_caixa"
            Me._adapter.UpdateCommand.Parameters.Add(param54)
            Dim param55 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param55.ParameterName = "@p3"
            param55.DbType = Global.System.Data.DbType.Int64
            param55.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.Int64
            param55.IsNullable = true
            param55.SourceColumn = "codigo_operador"
            Me._adapter.UpdateCommand.Parameters.Add(param55)
            Dim param56 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param56.ParameterName = "@p4"
            param56.DbType = Global.System.Data.DbType.[String]
            param56.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param56.IsNullable = true
            param56.SourceColumn = "nome_operador"
            Me._adapter.UpdateCommand.Parameters.Add(param56)
            Dim param57 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param57.ParameterName = "@p5"
            param57.DbType = Global.System.Data.DbType.Int32
            param57.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.Int32
            param57.IsNullable = true
            param57.SourceColumn = "excluido"
            Me._adapter.UpdateCommand.Parameters.Add(param57)
            Dim param58 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param58.ParameterName = "@p6"
            param58.DbType = Global.System.Data.DbType.DateTime
            param58.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.DateTime
            param58.IsNullable = true
            param58.SourceColumn = "datahora"
            Me._adapter.UpdateCommand.Parameters.Add(param58)
            Dim param59 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param59.ParameterName = "@p7"
            param59.DbType = Global.System.Data.DbType.Int64
            param59.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.Int64
            param59.IsNullable = true
            param59.SourceColumn = "codigo_produtomaster"
            Me._adapter.UpdateCommand.Parameters.Add(param59)
            Dim param60 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param60.ParameterName = "@p8"
            param60.DbType = Global.System.Data.DbType.[String]
            param60.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param60.IsNullable = true
            param60.SourceColumn = "descricao_produtomaster"
            Me._adapter.UpdateCommand.Parameters.Add(param60)
            Dim param61 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param61.ParameterName = "@p9"
            param61.DbType = Global.System.Data.DbType.[String]
            param61.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param61.IsNullable = true
            param61.SourceColumn = "grupo_master"
            Me._adapter.UpdateCommand.Parameters.Add(param61)
            Dim param62 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param62.ParameterName = "@p10"
            param62.DbType = Global.System.Data.DbType.[String]
            param62.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param62.IsNullable = true
            param62.SourceColumn = "subgrupo_master"
            Me._adapter.UpdateCommand.Parameters.Add(param62)
            Dim param63 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param63.ParameterName = "@p11"
            param63.DbType = Global.System.Data.DbType.[String]
            param63.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param63.IsNullable = true
            param63.SourceColumn = "und_master"
            Me._adapter.UpdateCommand.Parameters.Add(param63)
            Dim param64 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param64.ParameterName = "@p12"
            param64.DbType = Global.System.Data.DbType.Int64
            param64.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.Int64
            param64.IsNullable = true
            param64.SourceColumn = "codigo_insumo"
            Me._adapter.UpdateCommand.Parameters.Add(param64)
            Dim param65 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param65.ParameterName = "@p13"
            param65.DbType = Global.System.Data.DbType.[String]
            param65.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param65.IsNullable = true
            param65.SourceColumn = "descricao_insumo"
            Me._adapter.UpdateCommand.Parameters.Add(param65)
            Dim param66 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param66.ParameterName = "@p14"
            param66.DbType = Global.System.Data.DbType.[String]
            param66.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param66.IsNullable = true
            param66.SourceColumn = "grupo_insumo"
            Me._adapter.UpdateCommand.Parameters.Add(param66)
            Dim param67 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param67.ParameterName = "@p15"
            param67.DbType = Global.System.Data.DbType.[String]
            param67.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param67.IsNullable = true
            param67.SourceColumn = "subgrupo_insumo"
            Me._adapter.UpdateCommand.Parameters.Add(param67)
            Dim param68 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param68.ParameterName = "@p16"
            param68.DbType = Global.System.Data.DbType.[String]
            param68.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param68.IsNullable = true
            param68.SourceColumn = "und_insumo"
            Me._adapter.UpdateCommand.Parameters.Add(param68)
            Dim param69 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param69.ParameterName = "@p17"
            param69.DbType = Global.System.Data.DbType.[Double]
            param69.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.[Double]
            param69.IsNullable = true
            param69.SourceColumn = "preco_compra"
            Me._adapter.UpdateCommand.Parameters.Add(param69)
            Dim param70 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param70.ParameterName = "@p18"
            param70.DbType = Global.System.Data.DbType.[Double]
            param70.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.[Double]
            param70.IsNullable = true
            param70.SourceColumn = "qtd"
            Me._adapter.UpdateCommand.Parameters.Add(param70)
            Dim param71 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param71.ParameterName = "@p19"
            param71.DbType = Global.System.Data.DbType.[Double]
            param71.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.[Double]
            param71.IsNullable = true
            param71.SourceColumn = "valor_custo"
            Me._adapter.UpdateCommand.Parameters.Add(param71)
            Dim param72 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param72.ParameterName = "@p20"
            param72.DbType = Global.System.Data.DbType.[Double]
            param72.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.[Double]
            param72.IsNullable = true
            param72.SourceColumn = "valor_bruto"
            Me._adapter.UpdateCommand.Parameters.Add(param72)
            Dim param73 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param73.ParameterName = "@p21"
            param73.DbType = Global.System.Data.DbType.[Double]
            param73.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.[Double]
            param73.IsNullable = true
            param73.SourceColumn = "fator"
            Me._adapter.UpdateCommand.Parameters.Add(param73)
            Dim param74 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param74.ParameterName = "@p22"
            param74.DbType = Global.System.Data.DbType.[String]
            param74.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param74.IsNullable = true
            param74.SourceColumn = "und_vendainsumo"
            Me._adapter.UpdateCommand.Parameters.Add(param74)
            Dim param75 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param75.ParameterName = "@p23"
            param75.DbType = Global.System.Data.DbType.[Double]
            param75.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.[Double]
            param75.IsNullable = true
            param75.SourceColumn = "rendimento_bruto"
            Me._adapter.UpdateCommand.Parameters.Add(param75)
            Dim param76 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param76.ParameterName = "@p24"
            param76.DbType = Global.System.Data.DbType.Int32
            param76.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.Int32
            param76.IsNullable = true
            param76.SourceColumn = "opcao_perda"
            Me._adapter.UpdateCommand.Parameters.Add(param76)
            Dim param77 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param77.ParameterName = "@p25"
            param77.DbType = Global.System.Data.DbType.[Double]
            param77.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.[Double]
            param77.IsNullable = true
            param77.SourceColumn = "valor_perda"
            Me._adapter.UpdateCommand.Parameters.Add(param77)
            Dim param78 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param78.ParameterName = "@p26"
            param78.DbType = Global.System.Data.DbType.[Double]
            param78.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.[Double]
            param78.IsNullable = true
            param78.SourceColumn = "rendimento_liquido"
            Me._adapter.UpdateCommand.Parameters.Add(param78)
            Dim param79 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param79.ParameterName = "@p27"
            param79.DbType = Global.System.Data.DbType.Int64
            param79.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.Int64
            param79.IsNullable = true
            param79.SourceColumn = "id"
            param79.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param79)
            Dim param80 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param80.ParameterName = "@p28"
            param80.DbType = Global.System.Data.DbType.Int64
            param80.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.Int64
            param80.IsNullable = true
            param80.SourceColumn = "idloja"
            param80.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param80)
            Dim param81 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param81.ParameterName = "@p29"
            param81.DbType = Global.System.Data.DbType.Int64
            param81.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.Int64
            param81.IsNullable = true
            param81.SourceColumn = "numero_caixa"
            param81.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param81)
            Dim param82 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param82.ParameterName = "@p30"
            param82.DbType = Global.System.Data.DbType.Int64
            param82.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.Int64
            param82.IsNullable = true
            param82.SourceColumn = "codigo_operador"
            param82.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param82)
            Dim param83 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param83.ParameterName = "@p31"
            param83.DbType = Global.System.Data.DbType.[String]
            param83.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param83.IsNullable = true
            param83.SourceColumn = "nome_operador"
            param83.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param83)
            Dim param84 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param84.ParameterName = "@p32"
            param84.DbType = Global.System.Data.DbType.Int32
            param84.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.Int32
            param84.IsNullable = true
            param84.SourceColumn = "excluido"
            param84.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param84)
            Dim param85 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param85.ParameterName = "@p33"
            param85.DbType = Global.System.Data.DbType.DateTime
            param85.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.DateTime
            param85.IsNullable = true
            param85.SourceColumn = "datahora"
            param85.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param85)
            Dim param86 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param86.ParameterName = "@p34"
            param86.DbType = Global.System.Data.DbType.Int64
            param86.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.Int64
            param86.IsNullable = true
            param86.SourceColumn = "codigo_produtomaster"
            param86.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param86)
            Dim param87 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param87.ParameterName = "@p35"
            param87.DbType = Global.System.Data.DbType.[String]
            param87.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param87.IsNullable = true
            param87.SourceColumn = "descricao_produtomaster"
            param87.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param87)
            Dim param88 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param88.ParameterName = "@p36"
            param88.DbType = Global.System.Data.DbType.[String]
            param88.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param88.IsNullable = true
            param88.SourceColumn = "grupo_master"
            param88.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param88)
            Dim param89 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param89.ParameterName = "@p37"
            param89.DbType = Global.System.Data.DbType.[String]
            param89.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param89.IsNullable = true
            param89.SourceColumn = "subgrupo_master"
            param89.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param89)
            Dim param90 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param90.ParameterName = "@p38"
            param90.DbType = Global.System.Data.DbType.[String]
            param90.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param90.IsNullable = true
            param90.SourceColumn = "und_master"
            param90.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param90)
            Dim param91 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param91.ParameterName = "@p39"
            param91.DbType = Global.System.Data.DbType.Int64
            param91.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.Int64
            param91.IsNullable = true
            param91.SourceColumn = "codigo_insumo"
            param91.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param91)
            Dim param92 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param92.ParameterName = "@p40"
            param92.DbType = Global.System.Data.DbType.[String]
            param92.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param92.IsNullable = true
            param92.SourceColumn = "descricao_insumo"
            param92.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param92)
            Dim param93 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param93.ParameterName = "@p41"
            param93.DbType = Global.System.Data.DbType.[String]
            param93.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param93.IsNullable = true
            param93.SourceColumn = "grupo_insumo"
            param93.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param93)
            Dim param94 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param94.ParameterName = "@p42"
            param94.DbType = Global.System.Data.DbType.[String]
            param94.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param94.IsNullable = true
            param94.SourceColumn = "subgrupo_insumo"
            param94.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param94)
            Dim param95 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param95.ParameterName = "@p43"
            param95.DbType = Global.System.Data.DbType.[String]
            param95.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param95.IsNullable = true
            param95.SourceColumn = "und_insumo"
            param95.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param95)
            Dim param96 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param96.ParameterName = "@p44"
            param96.DbType = Global.System.Data.DbType.[Double]
            param96.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.[Double]
            param96.IsNullable = true
            param96.SourceColumn = "preco_compra"
            param96.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param96)
            Dim param97 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param97.ParameterName = "@p45"
            param97.DbType = Global.System.Data.DbType.[Double]
            param97.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.[Double]
            param97.IsNullable = true
            param97.SourceColumn = "qtd"
            param97.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param97)
            Dim param98 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param98.ParameterName = "@p46"
            param98.DbType = Global.System.Data.DbType.[Double]
            param98.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.[Double]
            param98.IsNullable = true
            param98.SourceColumn = "valor_custo"
            param98.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param98)
            Dim param99 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param99.ParameterName = "@p47"
            param99.DbType = Global.System.Data.DbType.[Double]
            param99.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.[Double]
            param99.IsNullable = true
            param99.SourceColumn = "valor_bruto"
            param99.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param99)
            Dim param100 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param100.ParameterName = "@p48"
            param100.DbType = Global.System.Data.DbType.[Double]
            param100.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.[Double]
            param100.IsNullable = true
            param100.SourceColumn = "fator"
            param100.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param100)
            Dim param101 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param101.ParameterName = "@p49"
            param101.DbType = Global.System.Data.DbType.[String]
            param101.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.VarChar
            param101.IsNullable = true
            param101.SourceColumn = "und_vendainsumo"
            param101.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param101)
            Dim param102 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param102.ParameterName = "@p50"
            param102.DbType = Global.System.Data.DbType.[Double]
            param102.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.[Double]
            param102.IsNullable = true
            param102.SourceColumn = "rendimento_bruto"
            param102.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param102)
            Dim param103 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param103.ParameterName = "@p51"
            param103.DbType = Global.System.Data.DbType.Int32
            param103.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.Int32
            param103.IsNullable = true
            param103.SourceColumn = "opcao_perda"
            param103.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param103)
            Dim param104 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param104.ParameterName = "@p52"
            param104.DbType = Global.System.Data.DbType.[Double]
            param104.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.[Double]
            param104.IsNullable = true
            param104.SourceColumn = "valor_perda"
            param104.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param104)
            Dim param105 As Global.MySql.Data.MySqlClient.MySqlParameter = New Global.MySql.Data.MySqlClient.MySqlParameter()
            param105.ParameterName = "@p53"
            param105.DbType = Global.System.Data.DbType.[Double]
            param105.MySqlDbType = Global.MySql.Data.MySqlClient.MySqlDbType.[Double]
            param105.IsNullable = true
            param105.SourceColumn = "rendimento_liquido"
            param105.SourceVersion = Global.System.Data.DataRowVersion.Original
            Me._adapter.UpdateCommand.Parameters.Add(param105)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New MySql.Data.MySqlClient.MySqlConnection()
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New MySql.Data.MySqlClient.MySqlCommand(0) {}
            Me._commandCollection(0) = New MySql.Data.MySqlClient.MySqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = "SELECT `id`, `idloja`, `numero_caixa`, `codigo_operador`, `nome_operador`, `excl"& _ 
                "uido`, `datahora`, `codigo_produtomaster`, `descricao_produtomaster`, `grupo_mas"& _ 
                "ter`, `subgrupo_master`, `und_master`, `codigo_insumo`, `descricao_insumo`, `gru"& _ 
                "po_insumo`, `subgrupo_insumo`, `und_insumo`, `preco_compra`, `qtd`, `valor_custo"& _ 
                "`, `valor_bruto`, `fator`, `und_vendainsumo`, `rendimento_bruto`, `opcao_perda`,"& _ 
                " `valor_perda`, `rendimento_liquido` FROM `gw_estoque_fichatecnica`"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As evrafen_relatoriofichatecnica.gw_estoque_fichatecnicaDataTable) As Integer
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
        Public Overloads Overridable Function GetData() As evrafen_relatoriofichatecnica.gw_estoque_fichatecnicaDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Dim dataTable As evrafen_relatoriofichatecnica.gw_estoque_fichatecnicaDataTable = New evrafen_relatoriofichatecnica.gw_estoque_fichatecnicaDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataTable As evrafen_relatoriofichatecnica.gw_estoque_fichatecnicaDataTable) As Integer
            Return Me.Adapter.Update(dataTable)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function Update(ByVal dataSet As evrafen_relatoriofichatecnica) As Integer
            Return Me.Adapter.Update(dataSet, "gw_estoque_fichatecnica")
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
        Public Overloads Overridable Function Delete(ByVal p1 As Long, ByVal p2 As Long, ByVal p3 As Long, ByVal p4 As Long, ByVal p5 As String, ByVal p6 As Integer, ByVal p7 As Date, ByVal p8 As Long, ByVal p9 As String, ByVal p10 As String, ByVal p11 As String, ByVal p12 As String, ByVal p13 As Long, ByVal p14 As String, ByVal p15 As String, ByVal p16 As String, ByVal p17 As String, ByVal p18 As Double, ByVal p19 As Double, ByVal p20 As Double, ByVal p21 As Double, ByVal p22 As Double, ByVal p23 As String, ByVal p24 As Double, ByVal p25 As Integer, ByVal p26 As Double, ByVal p27 As Double) As Integer
            Me.Adapter.DeleteCommand.Parameters(0).Value = CType(p1,Long)
            Me.Adapter.DeleteCommand.Parameters(1).Value = CType(p2,Long)
            Me.Adapter.DeleteCommand.Parameters(2).Value = CType(p3,Long)
            Me.Adapter.DeleteCommand.Parameters(3).Value = CType(p4,Long)
            If (p5 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p5")
            Else
                Me.Adapter.DeleteCommand.Parameters(4).Value = CType(p5,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(5).Value = CType(p6,Integer)
            Me.Adapter.DeleteCommand.Parameters(6).Value = CType(p7,Date)
            Me.Adapter.DeleteCommand.Parameters(7).Value = CType(p8,Long)
            If (p9 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p9")
            Else
                Me.Adapter.DeleteCommand.Parameters(8).Value = CType(p9,String)
            End If
            If (p10 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p10")
            Else
                Me.Adapter.DeleteCommand.Parameters(9).Value = CType(p10,String)
            End If
            If (p11 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p11")
            Else
                Me.Adapter.DeleteCommand.Parameters(10).Value = CType(p11,String)
            End If
            If (p12 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p12")
            Else
                Me.Adapter.DeleteCommand.Parameters(11).Value = CType(p12,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(12).Value = CType(p13,Long)
            If (p14 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p14")
            Else
                Me.Adapter.DeleteCommand.Parameters(13).Value = CType(p14,String)
            End If
            If (p15 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p15")
            Else
                Me.Adapter.DeleteCommand.Parameters(14).Value = CType(p15,String)
            End If
            If (p16 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p16")
            Else
                Me.Adapter.DeleteCommand.Parameters(15).Value = CType(p16,String)
            End If
            If (p17 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p17")
            Else
                Me.Adapter.DeleteCommand.Parameters(16).Value = CType(p17,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(17).Value = CType(p18,Double)
            Me.Adapter.DeleteCommand.Parameters(18).Value = CType(p19,Double)
            Me.Adapter.DeleteCommand.Parameters(19).Value = CType(p20,Double)
            Me.Adapter.DeleteCommand.Parameters(20).Value = CType(p21,Double)
            Me.Adapter.DeleteCommand.Parameters(21).Value = CType(p22,Double)
            If (p23 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p23")
            Else
                Me.Adapter.DeleteCommand.Parameters(22).Value = CType(p23,String)
            End If
            Me.Adapter.DeleteCommand.Parameters(23).Value = CType(p24,Double)
            Me.Adapter.DeleteCommand.Parameters(24).Value = CType(p25,Integer)
            Me.Adapter.DeleteCommand.Parameters(25).Value = CType(p26,Double)
            Me.Adapter.DeleteCommand.Parameters(26).Value = CType(p27,Double)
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Insert, true)>  _
        Public Overloads Overridable Function Insert(ByVal p1 As Long, ByVal p2 As Long, ByVal p3 As Long, ByVal p4 As String, ByVal p5 As Integer, ByVal p6 As Date, ByVal p7 As Long, ByVal p8 As String, ByVal p9 As String, ByVal p10 As String, ByVal p11 As String, ByVal p12 As Long, ByVal p13 As String, ByVal p14 As String, ByVal p15 As String, ByVal p16 As String, ByVal p17 As Double, ByVal p18 As Double, ByVal p19 As Double, ByVal p20 As Double, ByVal p21 As Double, ByVal p22 As String, ByVal p23 As Double, ByVal p24 As Integer, ByVal p25 As Double, ByVal p26 As Double) As Integer
            Me.Adapter.InsertCommand.Parameters(0).Value = CType(p1,Long)
            Me.Adapter.InsertCommand.Parameters(1).Value = CType(p2,Long)
            Me.Adapter.InsertCommand.Parameters(2).Value = CType(p3,Long)
            If (p4 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p4")
            Else
                Me.Adapter.InsertCommand.Parameters(3).Value = CType(p4,String)
            End If
            Me.Adapter.InsertCommand.Parameters(4).Value = CType(p5,Integer)
            Me.Adapter.InsertCommand.Parameters(5).Value = CType(p6,Date)
            Me.Adapter.InsertCommand.Parameters(6).Value = CType(p7,Long)
            If (p8 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p8")
            Else
                Me.Adapter.InsertCommand.Parameters(7).Value = CType(p8,String)
            End If
            If (p9 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p9")
            Else
                Me.Adapter.InsertCommand.Parameters(8).Value = CType(p9,String)
            End If
            If (p10 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p10")
            Else
                Me.Adapter.InsertCommand.Parameters(9).Value = CType(p10,String)
            End If
            If (p11 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p11")
            Else
                Me.Adapter.InsertCommand.Parameters(10).Value = CType(p11,String)
            End If
            Me.Adapter.InsertCommand.Parameters(11).Value = CType(p12,Long)
            If (p13 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p13")
            Else
                Me.Adapter.InsertCommand.Parameters(12).Value = CType(p13,String)
            End If
            If (p14 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p14")
            Else
                Me.Adapter.InsertCommand.Parameters(13).Value = CType(p14,String)
            End If
            If (p15 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p15")
            Else
                Me.Adapter.InsertCommand.Parameters(14).Value = CType(p15,String)
            End If
            If (p16 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p16")
            Else
                Me.Adapter.InsertCommand.Parameters(15).Value = CType(p16,String)
            End If
            Me.Adapter.InsertCommand.Parameters(16).Value = CType(p17,Double)
            Me.Adapter.InsertCommand.Parameters(17).Value = CType(p18,Double)
            Me.Adapter.InsertCommand.Parameters(18).Value = CType(p19,Double)
            Me.Adapter.InsertCommand.Parameters(19).Value = CType(p20,Double)
            Me.Adapter.InsertCommand.Parameters(20).Value = CType(p21,Double)
            If (p22 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p22")
            Else
                Me.Adapter.InsertCommand.Parameters(21).Value = CType(p22,String)
            End If
            Me.Adapter.InsertCommand.Parameters(22).Value = CType(p23,Double)
            Me.Adapter.InsertCommand.Parameters(23).Value = CType(p24,Integer)
            Me.Adapter.InsertCommand.Parameters(24).Value = CType(p25,Double)
            Me.Adapter.InsertCommand.Parameters(25).Value = CType(p26,Double)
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, true)>  _
        Public Overloads Overridable Function Update(ByVal p1 As Long, ByVal p2 As Long, ByVal p3 As Long, ByVal p4 As String, ByVal p5 As Integer, ByVal p6 As Date, ByVal p7 As Long, ByVal p8 As String, ByVal p9 As String, ByVal p10 As String, ByVal p11 As String, ByVal p12 As Long, ByVal p13 As String, ByVal p14 As String, ByVal p15 As String, ByVal p16 As String, ByVal p17 As Double, ByVal p18 As Double, ByVal p19 As Double, ByVal p20 As Double, ByVal p21 As Double, ByVal p22 As String, ByVal p23 As Double, ByVal p24 As Integer, ByVal p25 As Double, ByVal p26 As Double, ByVal p27 As Long, ByVal p28 As Long, ByVal p29 As Long, ByVal p30 As Long, ByVal p31 As String, ByVal p32 As Integer, ByVal p33 As Date, ByVal p34 As Long, ByVal p35 As String, ByVal p36 As String, ByVal p37 As String, ByVal p38 As String, ByVal p39 As Long, ByVal p40 As String, ByVal p41 As String, ByVal p42 As String, ByVal p43 As String, ByVal p44 As Double, ByVal p45 As Double, ByVal p46 As Double, ByVal p47 As Double, ByVal p48 As Double, ByVal p49 As String, ByVal p50 As Double, ByVal p51 As Integer, ByVal p52 As Double, ByVal p53 As Double) As Integer
            Me.Adapter.UpdateCommand.Parameters(0).Value = CType(p1,Long)
            Me.Adapter.UpdateCommand.Parameters(1).Value = CType(p2,Long)
            Me.Adapter.UpdateCommand.Parameters(2).Value = CType(p3,Long)
            If (p4 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p4")
            Else
                Me.Adapter.UpdateCommand.Parameters(3).Value = CType(p4,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(4).Value = CType(p5,Integer)
            Me.Adapter.UpdateCommand.Parameters(5).Value = CType(p6,Date)
            Me.Adapter.UpdateCommand.Parameters(6).Value = CType(p7,Long)
            If (p8 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p8")
            Else
                Me.Adapter.UpdateCommand.Parameters(7).Value = CType(p8,String)
            End If
            If (p9 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p9")
            Else
                Me.Adapter.UpdateCommand.Parameters(8).Value = CType(p9,String)
            End If
            If (p10 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p10")
            Else
                Me.Adapter.UpdateCommand.Parameters(9).Value = CType(p10,String)
            End If
            If (p11 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p11")
            Else
                Me.Adapter.UpdateCommand.Parameters(10).Value = CType(p11,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(11).Value = CType(p12,Long)
            If (p13 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p13")
            Else
                Me.Adapter.UpdateCommand.Parameters(12).Value = CType(p13,String)
            End If
            If (p14 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p14")
            Else
                Me.Adapter.UpdateCommand.Parameters(13).Value = CType(p14,String)
            End If
            If (p15 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p15")
            Else
                Me.Adapter.UpdateCommand.Parameters(14).Value = CType(p15,String)
            End If
            If (p16 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p16")
            Else
                Me.Adapter.UpdateCommand.Parameters(15).Value = CType(p16,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(16).Value = CType(p17,Double)
            Me.Adapter.UpdateCommand.Parameters(17).Value = CType(p18,Double)
            Me.Adapter.UpdateCommand.Parameters(18).Value = CType(p19,Double)
            Me.Adapter.UpdateCommand.Parameters(19).Value = CType(p20,Double)
            Me.Adapter.UpdateCommand.Parameters(20).Value = CType(p21,Double)
            If (p22 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p22")
            Else
                Me.Adapter.UpdateCommand.Parameters(21).Value = CType(p22,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(22).Value = CType(p23,Double)
            Me.Adapter.UpdateCommand.Parameters(23).Value = CType(p24,Integer)
            Me.Adapter.UpdateCommand.Parameters(24).Value = CType(p25,Double)
            Me.Adapter.UpdateCommand.Parameters(25).Value = CType(p26,Double)
            Me.Adapter.UpdateCommand.Parameters(26).Value = CType(p27,Long)
            Me.Adapter.UpdateCommand.Parameters(27).Value = CType(p28,Long)
            Me.Adapter.UpdateCommand.Parameters(28).Value = CType(p29,Long)
            Me.Adapter.UpdateCommand.Parameters(29).Value = CType(p30,Long)
            If (p31 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p31")
            Else
                Me.Adapter.UpdateCommand.Parameters(30).Value = CType(p31,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(31).Value = CType(p32,Integer)
            Me.Adapter.UpdateCommand.Parameters(32).Value = CType(p33,Date)
            Me.Adapter.UpdateCommand.Parameters(33).Value = CType(p34,Long)
            If (p35 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p35")
            Else
                Me.Adapter.UpdateCommand.Parameters(34).Value = CType(p35,String)
            End If
            If (p36 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p36")
            Else
                Me.Adapter.UpdateCommand.Parameters(35).Value = CType(p36,String)
            End If
            If (p37 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p37")
            Else
                Me.Adapter.UpdateCommand.Parameters(36).Value = CType(p37,String)
            End If
            If (p38 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p38")
            Else
                Me.Adapter.UpdateCommand.Parameters(37).Value = CType(p38,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(38).Value = CType(p39,Long)
            If (p40 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p40")
            Else
                Me.Adapter.UpdateCommand.Parameters(39).Value = CType(p40,String)
            End If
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
            Me.Adapter.UpdateCommand.Parameters(43).Value = CType(p44,Double)
            Me.Adapter.UpdateCommand.Parameters(44).Value = CType(p45,Double)
            Me.Adapter.UpdateCommand.Parameters(45).Value = CType(p46,Double)
            Me.Adapter.UpdateCommand.Parameters(46).Value = CType(p47,Double)
            Me.Adapter.UpdateCommand.Parameters(47).Value = CType(p48,Double)
            If (p49 Is Nothing) Then
                Throw New Global.System.ArgumentNullException("p49")
            Else
                Me.Adapter.UpdateCommand.Parameters(48).Value = CType(p49,String)
            End If
            Me.Adapter.UpdateCommand.Parameters(49).Value = CType(p50,Double)
            Me.Adapter.UpdateCommand.Parameters(50).Value = CType(p51,Integer)
            Me.Adapter.UpdateCommand.Parameters(51).Value = CType(p52,Double)
            Me.Adapter.UpdateCommand.Parameters(52).Value = CType(p53,Double)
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
