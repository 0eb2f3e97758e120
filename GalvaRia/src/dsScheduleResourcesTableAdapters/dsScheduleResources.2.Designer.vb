Namespace dsScheduleResourcesTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class BuyMaterialTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _transaction As Global.System.Data.SqlClient.SqlTransaction
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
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
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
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
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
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
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "BuyMaterialDataTable"
            tableMapping.ColumnMappings.Add("AssemblyName", "AssemblyName")
            tableMapping.ColumnMappings.Add("AssemblyDesc", "AssemblyDesc")
            tableMapping.ColumnMappings.Add("MaterialQtyExt", "MaterialQtyExt")
            tableMapping.ColumnMappings.Add("MaterialStandardCostExt", "MaterialStandardCostExt")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.GalvaRia.My.MySettings.Default.CS
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = vbCrLf & _ 
                vbCrLf & "SELECT " & vbCrLf & _ 
                "--Schedule.ID AS SchedID," & vbCrLf & _ 
                "--ScheduleItem.ID AS SIID," & vbCrLf & _ 
                "--Schedule.SchedDate," & vbCrLf & _ 
                "--Location.Name AS SchedLocation," & vbCrLf & _ 
                "--DateBlock.Name AS SchedDateBlock," & vbCrLf & _ 
                "--Schedule.Status AS SchedStatus," & vbCrLf & _ 
                "--ScheduleItem.Quantity AS SIQty," & vbCrLf & _ 
                "--MasterKit.Name AS MasterKitName," & vbCrLf & _ 
                "Assembly.Name AS AssemblyName," & vbCrLf & _ 
                "Assembly.Description AS AssemblyDesc," & vbCrLf & _ 
                "--MasterKitAssemblyLink.Qty AS AssemblyLinkQty," & vbCrLf & _ 
                "--ScheduleItemAssembly.Make AS AssemblyMake," & vbCrLf & _ 
                "SUM(ScheduleItem.Quantity*MasterKitAssemblyLink.Qty) AS MaterialQtyExt," & vbCrLf & _ 
                "SUM(ScheduleItem.Quantity*MasterKitAssemblyLink.Qty*AssemblyCost.BuyCost) AS Materi"& _ 
                "alStandardCostExt" & vbCrLf & _ 
                vbCrLf & "FROM " & vbCrLf & _ 
                "Schedule LEFT JOIN Location ON Schedule.LocationID=Location.ID " & vbCrLf & _ 
                "LEFT JOIN ScheduleItem ON Schedule.ID=ScheduleItem.ScheduleID" & vbCrLf & _ 
                "LEFT JOIN MasterKit ON ScheduleItem.MasterKitID=MasterKit.ID" & vbCrLf & _ 
                "LEFT JOIN MasterKitAssemblyLink ON MasterKit.ID=MasterKitAssemblyLink.MasterKitID" & vbCrLf & _ 
                "LEFT JOIN Assembly ON MasterKitAssemblyLink.AssemblyID=Assembly.ID" & vbCrLf & _ 
                "LEFT JOIN ScheduleItemAssembly ON ScheduleItem.ID=ScheduleItemAssembly.ScheduleItem"& _ 
                "ID AND Assembly.ID=ScheduleItemAssembly.AssemblyID" & vbCrLf & _ 
                "LEFT JOIN AssemblyCost ON Assembly.ID=AssemblyCost.AssemblyID AND Schedule.Location"& _ 
                "ID=AssemblyCost.LocationID" & vbCrLf & _ 
                vbCrLf & _ 
                vbCrLf & _ 
                "WHERE ScheduleItemAssembly.Make=0 AND Schedule.SchedDate BETWEEN @SD AND @ED" & vbCrLf & _ 
                "AND (@ScheduleLineID=0 OR (Schedule.ScheduleLineID=@ScheduleLineID))" & vbCrLf & _ 
                "AND (@SchedID=0 OR (Schedule.ID=@SchedID))" & vbCrLf & _ 
                "AND (@LocationID=0 OR (Schedule.LocationID=@LocationID))" & vbCrLf & _ 
                vbCrLf & _ 
                "GROUP BY Assembly.Name,Assembly.Description ORDER BY Assembly.Name"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SD", Global.System.Data.SqlDbType.[Date], 3, Global.System.Data.ParameterDirection.Input, 0, 0, "SchedDate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ED", Global.System.Data.SqlDbType.[Date], 3, Global.System.Data.ParameterDirection.Input, 0, 0, "SchedDate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ScheduleLineID", Global.System.Data.SqlDbType.BigInt, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "ScheduleLineID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SchedID", Global.System.Data.SqlDbType.BigInt, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "ID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LocationID", Global.System.Data.SqlDbType.BigInt, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "LocationID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsScheduleResources.BuyMaterialDataTableDataTable, ByVal SD As String, ByVal ED As String, ByVal ScheduleLineID As Global.System.Nullable(Of Long), ByVal SchedID As Long, ByVal LocationID As Global.System.Nullable(Of Long)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (SD Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(SD,String)
            End If
            If (ED Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(ED,String)
            End If
            If (ScheduleLineID.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(ScheduleLineID.Value,Long)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.SelectCommand.Parameters(3).Value = CType(SchedID,Long)
            If (LocationID.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(4).Value = CType(LocationID.Value,Long)
            Else
                Me.Adapter.SelectCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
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
        Public Overloads Overridable Function GetData(ByVal SD As String, ByVal ED As String, ByVal ScheduleLineID As Global.System.Nullable(Of Long), ByVal SchedID As Long, ByVal LocationID As Global.System.Nullable(Of Long)) As dsScheduleResources.BuyMaterialDataTableDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (SD Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(SD,String)
            End If
            If (ED Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(ED,String)
            End If
            If (ScheduleLineID.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(ScheduleLineID.Value,Long)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.SelectCommand.Parameters(3).Value = CType(SchedID,Long)
            If (LocationID.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(4).Value = CType(LocationID.Value,Long)
            Else
                Me.Adapter.SelectCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As dsScheduleResources.BuyMaterialDataTableDataTable = New dsScheduleResources.BuyMaterialDataTableDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.DesignerAttribute("Microsoft.VSDesigner.DataSource.Design.TableAdapterDesigner, Microsoft.VSDesigner"& _ 
        ", Version=10.0.0.0, Culture=neutral, PublicKeyToken=b03f5f7f11d50a3a"),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Partial Public Class MakeComponentTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
        Private _transaction As Global.System.Data.SqlClient.SqlTransaction
        
        Private _commandCollection() As Global.System.Data.SqlClient.SqlCommand
        
        Private _clearBeforeFill As Boolean
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.ClearBeforeFill = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Friend ReadOnly Property Adapter() As Global.System.Data.SqlClient.SqlDataAdapter
            Get
                If (Me._adapter Is Nothing) Then
                    Me.InitAdapter
                End If
                Return Me._adapter
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Connection() As Global.System.Data.SqlClient.SqlConnection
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
                        CType(Me.CommandCollection(i),Global.System.Data.SqlClient.SqlCommand).Connection = value
                    End If
                    i = (i + 1)
                Loop
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Property Transaction() As Global.System.Data.SqlClient.SqlTransaction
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
        Protected ReadOnly Property CommandCollection() As Global.System.Data.SqlClient.SqlCommand()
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
            Me._adapter = New Global.System.Data.SqlClient.SqlDataAdapter()
            Dim tableMapping As Global.System.Data.Common.DataTableMapping = New Global.System.Data.Common.DataTableMapping()
            tableMapping.SourceTable = "Table"
            tableMapping.DataSetTable = "MakeComponentDataTable"
            tableMapping.ColumnMappings.Add("ComponentName", "ComponentName")
            tableMapping.ColumnMappings.Add("ComponentDesc", "ComponentDesc")
            tableMapping.ColumnMappings.Add("ComponentType", "ComponentType")
            tableMapping.ColumnMappings.Add("MaterialQtyExt", "MaterialQtyExt")
            tableMapping.ColumnMappings.Add("LaborStandardCostExt", "LaborStandardCostExt")
            tableMapping.ColumnMappings.Add("LaborOHCostExt", "LaborOHCostExt")
            tableMapping.ColumnMappings.Add("MaterialStandardCostExt", "MaterialStandardCostExt")
            tableMapping.ColumnMappings.Add("MaterialOHCostExt", "MaterialOHCostExt")
            tableMapping.ColumnMappings.Add("TotalCostExt", "TotalCostExt")
            Me._adapter.TableMappings.Add(tableMapping)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitConnection()
            Me._connection = New Global.System.Data.SqlClient.SqlConnection()
            Me._connection.ConnectionString = Global.GalvaRia.My.MySettings.Default.CS
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitCommandCollection()
            Me._commandCollection = New Global.System.Data.SqlClient.SqlCommand(0) {}
            Me._commandCollection(0) = New Global.System.Data.SqlClient.SqlCommand()
            Me._commandCollection(0).Connection = Me.Connection
            Me._commandCollection(0).CommandText = vbCrLf & _ 
                "SELECT " & vbCrLf & _ 
                "--Schedule.ID AS SchedID," & vbCrLf & _ 
                "--ScheduleItem.ID AS SIID," & vbCrLf & _ 
                "--Schedule.SchedDate," & vbCrLf & _ 
                "--Location.Name AS SchedLocation," & vbCrLf & _ 
                "--DateBlock.Name AS SchedDateBlock," & vbCrLf & _ 
                "--Schedule.Status AS SchedStatus," & vbCrLf & _ 
                "--ScheduleItem.Quantity AS SIQty," & vbCrLf & _ 
                "--MasterKit.Name AS MasterKitName," & vbCrLf & _ 
                "--Assembly.Name AS AssemblyName," & vbCrLf & _ 
                "--MasterKitAssemblyLink.Qty AS AssemblyLinkQty," & vbCrLf & _ 
                "--ScheduleItemAssembly.Make AS AssemblyMake," & vbCrLf & _ 
                "Component.Name AS ComponentName," & vbCrLf & _ 
                "Component.Description AS ComponentDesc," & vbCrLf & _ 
                "ComponentType.Name AS ComponentType," & vbCrLf & _ 
                "--AssemblyComponentLink.Qty AS ComponentLinkQty," & vbCrLf & _ 
                "--RawMaterial.Name AS RawMaterialName," & vbCrLf & _ 
                "--RawMaterial.Description AS RawMaterialDesc," & vbCrLf & _ 
                "--Component.Qty AS RawMaterialQty," & vbCrLf & _ 
                "--Operation.Name AS OperationName," & vbCrLf & _ 
                "--Operation.Description AS OperationDesc," & vbCrLf & _ 
                "--ComponentOperationLink.Qty AS OperationQty," & vbCrLf & _ 
                "SUM(ScheduleItem.Quantity*MasterKitAssemblyLink.Qty*AssemblyComponentLink.Qty) AS M"& _ 
                "aterialQtyExt," & vbCrLf & _ 
                "SUM(ScheduleItem.Quantity*MasterKitAssemblyLink.Qty*AssemblyComponentLink.Qty*Comp"& _ 
                "onentCost.LaborCost) AS LaborStandardCostExt," & vbCrLf & _ 
                "SUM(ScheduleItem.Quantity*MasterKitAssemblyLink.Qty*AssemblyComponentLink.Qty*Comp"& _ 
                "onentCost.LaborOHCost) AS LaborOHCostExt," & vbCrLf & _ 
                "SUM(ScheduleItem.Quantity*MasterKitAssemblyLink.Qty*AssemblyComponentLink.Qty*Comp"& _ 
                "onentCost.MaterialCost) AS MaterialStandardCostExt," & vbCrLf & _ 
                "SUM(ScheduleItem.Quantity*MasterKitAssemblyLink.Qty*AssemblyComponentLink.Qty*Comp"& _ 
                "onentCost.MaterialOHCost) AS MaterialOHCostExt," & vbCrLf & _ 
                "SUM(ScheduleItem.Quantity*MasterKitAssemblyLink.Qty*AssemblyComponentLink.Qty*Comp"& _ 
                "onentCost.TotalCost) AS TotalCostExt" & vbCrLf & _ 
                vbCrLf & _ 
                "FROM " & vbCrLf & _ 
                "Schedule LEFT JOIN Location ON Schedule.LocationID=Location.ID " & vbCrLf & _ 
                "LEFT JOIN DateBlock ON Schedule.DateBlockID=DateBlock.ID" & vbCrLf & _ 
                "LEFT JOIN ScheduleItem ON Schedule.ID=ScheduleItem.ScheduleID" & vbCrLf & _ 
                "LEFT JOIN MasterKit ON ScheduleItem.MasterKitID=MasterKit.ID" & vbCrLf & _ 
                "LEFT JOIN MasterKitAssemblyLink ON MasterKit.ID=MasterKitAssemblyLink.MasterKitID" & vbCrLf & _ 
                "LEFT JOIN Assembly ON MasterKitAssemblyLink.AssemblyID=Assembly.ID" & vbCrLf & _ 
                "LEFT JOIN ScheduleItemAssembly ON ScheduleItem.ID=ScheduleItemAssembly.ScheduleItem"& _ 
                "ID AND Assembly.ID=ScheduleItemAssembly.AssemblyID" & vbCrLf & _ 
                "LEFT JOIN AssemblyComponentLink ON Assembly.ID=AssemblyComponentLink.AssemblyID" & vbCrLf & _ 
                "LEFT JOIN Component ON AssemblyComponentLink.ComponentID=Component.ID" & vbCrLf & _ 
                "LEFT JOIN ComponentCost ON Component.ID=ComponentCost.ComponentID AND Schedule.Loc"& _ 
                "ationID=ComponentCost.LocationID" & vbCrLf & _ 
                "LEFT JOIN ComponentType ON Component.TypeID=ComponentType.ID" & vbCrLf & _ 
                vbCrLf & _ 
                "WHERE ScheduleItemAssembly.Make=1 AND Schedule.SchedDate BETWEEN @SD AND @ED" & vbCrLf & _ 
                "AND (@ScheduleLineID=0 OR (Schedule.ScheduleLineID=@ScheduleLineID))" & vbCrLf & _ 
                "AND (@SchedID=0 OR (Schedule.ID=@SchedID))" & vbCrLf & _ 
                "AND (@LocationID=0 OR (Schedule.LocationID=@LocationID))" & vbCrLf & _ 
                vbCrLf & _ 
                " GROUP BY Component.Name,Component.Description,ComponentType.Name ORDER BY Compone"& _ 
                "ntType.Name,Component.Name"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SD", Global.System.Data.SqlDbType.[Date], 3, Global.System.Data.ParameterDirection.Input, 0, 0, "SchedDate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ED", Global.System.Data.SqlDbType.[Date], 3, Global.System.Data.ParameterDirection.Input, 0, 0, "SchedDate", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@ScheduleLineID", Global.System.Data.SqlDbType.BigInt, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "ScheduleLineID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@SchedID", Global.System.Data.SqlDbType.BigInt, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "ID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LocationID", Global.System.Data.SqlDbType.BigInt, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "LocationID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsScheduleResources.MakeComponentDataTableDataTable, ByVal SD As String, ByVal ED As String, ByVal ScheduleLineID As Global.System.Nullable(Of Long), ByVal SchedID As Long, ByVal LocationID As Global.System.Nullable(Of Long)) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (SD Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(SD,String)
            End If
            If (ED Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(ED,String)
            End If
            If (ScheduleLineID.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(ScheduleLineID.Value,Long)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.SelectCommand.Parameters(3).Value = CType(SchedID,Long)
            If (LocationID.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(4).Value = CType(LocationID.Value,Long)
            Else
                Me.Adapter.SelectCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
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
        Public Overloads Overridable Function GetData(ByVal SD As String, ByVal ED As String, ByVal ScheduleLineID As Global.System.Nullable(Of Long), ByVal SchedID As Long, ByVal LocationID As Global.System.Nullable(Of Long)) As dsScheduleResources.MakeComponentDataTableDataTable
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            If (SD Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(0).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(0).Value = CType(SD,String)
            End If
            If (ED Is Nothing) Then
                Me.Adapter.SelectCommand.Parameters(1).Value = Global.System.DBNull.Value
            Else
                Me.Adapter.SelectCommand.Parameters(1).Value = CType(ED,String)
            End If
            If (ScheduleLineID.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(2).Value = CType(ScheduleLineID.Value,Long)
            Else
                Me.Adapter.SelectCommand.Parameters(2).Value = Global.System.DBNull.Value
            End If
            Me.Adapter.SelectCommand.Parameters(3).Value = CType(SchedID,Long)
            If (LocationID.HasValue = true) Then
                Me.Adapter.SelectCommand.Parameters(4).Value = CType(LocationID.Value,Long)
            Else
                Me.Adapter.SelectCommand.Parameters(4).Value = Global.System.DBNull.Value
            End If
            Dim dataTable As dsScheduleResources.MakeComponentDataTableDataTable = New dsScheduleResources.MakeComponentDataTableDataTable()
            Me.Adapter.Fill(dataTable)
            Return dataTable
        End Function
    End Class
    
End Namespace
