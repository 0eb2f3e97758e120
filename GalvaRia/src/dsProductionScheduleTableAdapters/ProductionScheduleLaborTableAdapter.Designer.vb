Namespace dsProductionScheduleTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class ProductionScheduleLaborTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        Private WithEvents _adapter As Global.System.Data.SqlClient.SqlDataAdapter
        
        Private _connection As Global.System.Data.SqlClient.SqlConnection
        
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
            tableMapping.DataSetTable = "ProductionScheduleLaborDataTable"
            tableMapping.ColumnMappings.Add("SchedID", "SchedID")
            tableMapping.ColumnMappings.Add("SIID", "SIID")
            tableMapping.ColumnMappings.Add("SchedDate", "SchedDate")
            tableMapping.ColumnMappings.Add("SchedStatus", "SchedStatus")
            tableMapping.ColumnMappings.Add("SchedNotes", "SchedNotes")
            tableMapping.ColumnMappings.Add("SchedLocation", "SchedLocation")
            tableMapping.ColumnMappings.Add("SIQty", "SIQty")
            tableMapping.ColumnMappings.Add("MasterKitName", "MasterKitName")
            tableMapping.ColumnMappings.Add("AssemblyName", "AssemblyName")
            tableMapping.ColumnMappings.Add("AssemblyLinkQty", "AssemblyLinkQty")
            tableMapping.ColumnMappings.Add("AssemblyMake", "AssemblyMake")
            tableMapping.ColumnMappings.Add("ComponentName", "ComponentName")
            tableMapping.ColumnMappings.Add("ComponentLinkQty", "ComponentLinkQty")
            tableMapping.ColumnMappings.Add("RawMaterialName", "RawMaterialName")
            tableMapping.ColumnMappings.Add("RawMaterialDesc", "RawMaterialDesc")
            tableMapping.ColumnMappings.Add("RawMaterialQty", "RawMaterialQty")
            tableMapping.ColumnMappings.Add("OperationName", "OperationName")
            tableMapping.ColumnMappings.Add("OperationDesc", "OperationDesc")
            tableMapping.ColumnMappings.Add("OperationQty", "OperationQty")
            tableMapping.ColumnMappings.Add("SchedLine", "SchedLine")
            tableMapping.ColumnMappings.Add("ScheduleDayName", "ScheduleDayName")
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
            Me._commandCollection(0).CommandText = "SELECT Schedule.ID AS SchedID,ScheduleItem.ID AS SIID,Schedule.SchedDate,Schedule.Status AS SchedStatus,Schedule.Notes AS SchedNotes," & vbCrLf & _
                "Location.Name AS SchedLocation,ScheduleItem.Quantity AS SIQty,MasterKit.Name AS MasterKitName,Assembly.Name AS AssemblyName," & vbCrLf & _
                "MasterKitAssemblyLink.Qty AS AssemblyLinkQty,ScheduleItemAssembly.Make AS AssemblyMake,Component.Name AS ComponentName," & vbCrLf & _
                "AssemblyComponentLink.Qty AS ComponentLinkQty,RawMaterial.Name AS RawMaterialName,RawMaterial.Description AS RawMaterialDesc," & vbCrLf & _
                "Component.Qty AS RawMaterialQty,Operation.Name AS OperationName,Operation.Description AS OperationDesc," & vbCrLf & _
                "ComponentOperationLink.Qty AS OperationQty,ScheduleLine.Name AS SchedLine,ISNULL(ScheduleDay.Name,'') AS ScheduleDayName" & vbCrLf & _
                "FROM Schedule" & vbCrLf & _
                "LEFT JOIN Location ON Schedule.LocationID=Location.ID" & vbCrLf & _
                "LEFT JOIN ScheduleLine ON Schedule.ScheduleLineID=ScheduleLine.ID" & vbCrLf & _
                "LEFT JOIN ScheduleItem ON Schedule.ID=ScheduleItem.ScheduleID" & vbCrLf & _
                "LEFT JOIN ScheduleDay ON ScheduleItem.ScheduleDayID=ScheduleDay.ID" & vbCrLf & _
                "LEFT JOIN MasterKit ON ScheduleItem.MasterKitID=MasterKit.ID" & vbCrLf & _
                "LEFT JOIN MasterKitAssemblyLink ON MasterKit.ID=MasterKitAssemblyLink.MasterKitID" & vbCrLf & _
                "LEFT JOIN Assembly ON MasterKitAssemblyLink.AssemblyID=Assembly.ID" & vbCrLf & _
                "LEFT JOIN ScheduleItemAssembly ON ScheduleItem.ID=ScheduleItemAssembly.ScheduleItemID AND Assembly.ID=ScheduleItemAssembly.AssemblyID" & vbCrLf & _
                "LEFT JOIN AssemblyComponentLink ON Assembly.ID=AssemblyComponentLink.AssemblyID" & vbCrLf & _
                "LEFT JOIN Component ON AssemblyComponentLink.ComponentID=Component.ID" & vbCrLf & _
                "LEFT JOIN RawMaterial ON Component.RawMaterialID=RawMaterial.ID" & vbCrLf & _
                "LEFT JOIN ComponentOperationLink ON Component.ID=ComponentOperationLink.ComponentID" & vbCrLf & _
                "LEFT JOIN Operation ON ComponentOperationLink.OperationID=Operation.ID" & vbCrLf & _
                "WHERE NOT Operation.ID IS NULL AND ScheduleItemAssembly.Make=1 AND Schedule.SchedDate BETWEEN @SD AND @ED" & vbCrLf & _
                "AND (@ScheduleLineID=0 OR Schedule.ScheduleLineID=@ScheduleLineID)" & vbCrLf & _
                "AND (@SchedID=0 OR Schedule.ID=@SchedID)" & vbCrLf & _
                "AND (@LocationID=0 OR Schedule.LocationID=@LocationID)" & vbCrLf & _
                "ORDER BY Schedule.SchedDate,ScheduleLine.Name,Schedule.ID,MasterKit.Name,Assembly.Name,Component.Name,Operation.Name"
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
        Public Overloads Overridable Function Fill(ByVal dataTable As dsProductionSchedule.ProductionScheduleLaborDataTableDataTable, ByVal SD As Date, ByVal ED As Date, ByVal ScheduleLineID As Long, ByVal SchedID As Long, ByVal LocationID As Long) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(SD,Date)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(ED,Date)
            Me.Adapter.SelectCommand.Parameters(2).Value = CType(ScheduleLineID,Long)
            Me.Adapter.SelectCommand.Parameters(3).Value = CType(SchedID,Long)
            Me.Adapter.SelectCommand.Parameters(4).Value = CType(LocationID,Long)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
    End Class
End Namespace
