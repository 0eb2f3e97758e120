Namespace dsBOMTableAdapters
    
    '''<summary>
    '''Represents the connection and commands used to retrieve and save data.
    '''</summary>
    <Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
     Global.System.ComponentModel.ToolboxItem(true),  _
     Global.System.ComponentModel.DataObjectAttribute(true),  _
     Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
    Public Class BOMTableAdapter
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
            tableMapping.DataSetTable = "BOMDataTable"
            tableMapping.ColumnMappings.Add("MasterKitID", "MasterKitID")
            tableMapping.ColumnMappings.Add("MasterKitName", "MasterKitName")
            tableMapping.ColumnMappings.Add("MasterKitDescription", "MasterKitDescription")
            tableMapping.ColumnMappings.Add("MasterKitNotes", "MasterKitNotes")
            tableMapping.ColumnMappings.Add("AssemblyQty", "AssemblyQty")
            tableMapping.ColumnMappings.Add("AssemblyID", "AssemblyID")
            tableMapping.ColumnMappings.Add("AssemblyName", "AssemblyName")
            tableMapping.ColumnMappings.Add("AssemblyDescription", "AssemblyDescription")
            tableMapping.ColumnMappings.Add("AssemblyNotes", "AssemblyNotes")
            tableMapping.ColumnMappings.Add("AssemblyMakeByDefault", "AssemblyMakeByDefault")
            tableMapping.ColumnMappings.Add("AssemblyLaborCost", "AssemblyLaborCost")
            tableMapping.ColumnMappings.Add("AssemblyLaborOHCost", "AssemblyLaborOHCost")
            tableMapping.ColumnMappings.Add("AssemblyMaterialCost", "AssemblyMaterialCost")
            tableMapping.ColumnMappings.Add("AssemblyMaterialOHCost", "AssemblyMaterialOHCost")
            tableMapping.ColumnMappings.Add("AssemblyTotalCost", "AssemblyTotalCost")
            tableMapping.ColumnMappings.Add("AssemblyBuyCost", "AssemblyBuyCost")
            tableMapping.ColumnMappings.Add("ComponentQty", "ComponentQty")
            tableMapping.ColumnMappings.Add("ComponentID", "ComponentID")
            tableMapping.ColumnMappings.Add("ComponentName", "ComponentName")
            tableMapping.ColumnMappings.Add("ComponentDescription", "ComponentDescription")
            tableMapping.ColumnMappings.Add("ComponentLength", "ComponentLength")
            tableMapping.ColumnMappings.Add("ComponentWidth", "ComponentWidth")
            tableMapping.ColumnMappings.Add("ComponentThickness", "ComponentThickness")
            tableMapping.ColumnMappings.Add("ComponentRouterProgramCode", "ComponentRouterProgramCode")
            tableMapping.ColumnMappings.Add("ComponentInstructions", "ComponentInstructions")
            tableMapping.ColumnMappings.Add("ComponentLaborCost", "ComponentLaborCost")
            tableMapping.ColumnMappings.Add("ComponentLaborOHCost", "ComponentLaborOHCost")
            tableMapping.ColumnMappings.Add("ComponentMaterialCost", "ComponentMaterialCost")
            tableMapping.ColumnMappings.Add("ComponentMaterialOHCost", "ComponentMaterialOHCost")
            tableMapping.ColumnMappings.Add("ComponentTotalCost", "ComponentTotalCost")
            tableMapping.ColumnMappings.Add("RawMaterialQty", "RawMaterialQty")
            tableMapping.ColumnMappings.Add("RawMaterialID", "RawMaterialID")
            tableMapping.ColumnMappings.Add("RawMaterialName", "RawMaterialName")
            tableMapping.ColumnMappings.Add("RawMaterialDescription", "RawMaterialDescription")
            tableMapping.ColumnMappings.Add("RawMaterialGrade", "RawMaterialGrade")
            tableMapping.ColumnMappings.Add("RawMaterialLength", "RawMaterialLength")
            tableMapping.ColumnMappings.Add("RawMaterialWidth", "RawMaterialWidth")
            tableMapping.ColumnMappings.Add("RawMtaerialThickness", "RawMtaerialThickness")
            tableMapping.ColumnMappings.Add("RawMaterialUOM", "RawMaterialUOM")
            tableMapping.ColumnMappings.Add("RawMaterialYeild", "RawMaterialYeild")
            tableMapping.ColumnMappings.Add("RawMaterialStandardCost", "RawMaterialStandardCost")
            tableMapping.ColumnMappings.Add("RawMaterialOHCost", "RawMaterialOHCost")
            tableMapping.ColumnMappings.Add("RawMaterialTotalCost", "RawMaterialTotalCost")
            tableMapping.ColumnMappings.Add("OperationQty", "OperationQty")
            tableMapping.ColumnMappings.Add("OperationID", "OperationID")
            tableMapping.ColumnMappings.Add("OperationName", "OperationName")
            tableMapping.ColumnMappings.Add("OperationDescription", "OperationDescription")
            tableMapping.ColumnMappings.Add("OperationStandardCost", "OperationStandardCost")
            tableMapping.ColumnMappings.Add("OperationOHCost", "OperationOHCost")
            tableMapping.ColumnMappings.Add("OperationTotalCost", "OperationTotalCost")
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
            Me._commandCollection(0).CommandText = "SELECT MasterKit.ID AS MasterKitID," & vbCrLf & _
                "MasterKit.Name AS MasterKitName," & vbCrLf & _
                "MasterKit.Description AS MasterKitDescription," & vbCrLf & _
                "MasterKit.Notes AS MasterKitNotes," & vbCrLf & _
                "MasterKitAssemblyLink.Qty AS AssemblyQty," & vbCrLf & _
                "Assembly.ID AS AssemblyID," & vbCrLf & _
                "Assembly.Name AS AssemblyName," & vbCrLf & _
                "Assembly.Description AS AssemblyDescription," & vbCrLf & _
                "Assembly.Notes AS AssemblyNotes," & vbCrLf & _
                "Assembly.MakeByDefault AS AssemblyMakeByDefault," & vbCrLf & _
                "AssemblyCost.LaborCost AS AssemblyLaborCost," & vbCrLf & _
                "AssemblyCost.LaborOHCost AS AssemblyLaborOHCost," & vbCrLf & _
                "AssemblyCost.MaterialCost AS AssemblyMaterialCost," & vbCrLf & _
                "AssemblyCost.MaterialOHCost AS AssemblyMaterialOHCost," & vbCrLf & _
                "AssemblyCost.TotalCost AS AssemblyTotalCost," & vbCrLf & _
                "AssemblyCost.BuyCost AS AssemblyBuyCost," & vbCrLf & _
                "AssemblyComponentLink.Qty AS ComponentQty," & vbCrLf & _
                "Component.ID AS ComponentID," & vbCrLf & _
                "Component.Name AS ComponentName," & vbCrLf & _
                "Component.Description AS ComponentDescription," & vbCrLf & _
                "Component.Length AS ComponentLength," & vbCrLf & _
                "Component.Width AS ComponentWidth," & vbCrLf & _
                "Component.Thickness AS ComponentThickness," & vbCrLf & _
                "Component.RouterProgramCode AS ComponentRouterProgramCode," & vbCrLf & _
                "Component.Instructions AS ComponentInstructions," & vbCrLf & _
                "ComponentCost.LaborCost AS ComponentLaborCost," & vbCrLf & _
                "ComponentCost.LaborOHCost AS ComponentLaborOHCost," & vbCrLf & _
                "ComponentCost.MaterialCost AS ComponentMaterialCost," & vbCrLf & _
                "ComponentCost.MaterialOHCost AS ComponentMaterialOHCost," & vbCrLf & _
                "ComponentCost.TotalCost AS ComponentTotalCost," & vbCrLf & _
                "Component.Qty AS RawMaterialQty," & vbCrLf & _
                "RawMaterial.ID AS RawMaterialID," & vbCrLf & _
                "RawMaterial.Name AS RawMaterialName," & vbCrLf & _
                "RawMaterial.Description AS RawMaterialDescription," & vbCrLf & _
                "RawMaterial.Grade AS RawMaterialGrade," & vbCrLf & _
                "RawMaterial.Length AS RawMaterialLength," & vbCrLf & _
                "RawMaterial.Width AS RawMaterialWidth," & vbCrLf & _
                "RawMaterial.Thickness AS RawMtaerialThickness," & vbCrLf & _
                "RawMaterial.UOM AS RawMaterialUOM," & vbCrLf & _
                "RawMaterialCost.Yeild AS RawMaterialYeild," & vbCrLf & _
                "RawMaterialCost.StandardCost AS RawMaterialStandardCost," & vbCrLf & _
                "RawMaterialCost.OHCost AS RawMaterialOHCost," & vbCrLf & _
                "RawMaterialCost.TotalCost AS RawMaterialTotalCost," & vbCrLf & _
                "ComponentOperationLink.Qty AS OperationQty," & vbCrLf & _
                "Operation.ID AS OperationID," & vbCrLf & _
                "Operation.Name AS OperationName," & vbCrLf & _
                "Operation.Description AS OperationDescription," & vbCrLf & _
                "OperationCost.StandardCost AS OperationStandardCost," & vbCrLf & _
                "OperationCost.OHCost AS OperationOHCost," & vbCrLf & _
                "OperationCost.TotalCost AS OperationTotalCost" & vbCrLf & _
                "FROM MasterKit" & vbCrLf & _
                "LEFT JOIN MasterKitAssemblyLink ON MasterKit.ID=MasterKitAssemblyLink.MasterKitID" & vbCrLf & _
                "LEFT JOIN Assembly ON MasterKitAssemblyLink.AssemblyID=Assembly.ID" & vbCrLf & _
                "LEFT JOIN AssemblyCost ON Assembly.ID=AssemblyCost.AssemblyID AND AssemblyCost.LocationID=@LocationID" & vbCrLf & _
                "LEFT JOIN AssemblyComponentLink ON Assembly.ID=AssemblyComponentLink.AssemblyID" & vbCrLf & _
                "LEFT JOIN Component ON AssemblyComponentLink.ComponentID=Component.ID" & vbCrLf & _
                "LEFT JOIN ComponentCost ON Component.ID=ComponentCost.ComponentID AND ComponentCost.LocationID=@LocationID" & vbCrLf & _
                "LEFT JOIN RawMaterial ON Component.RawMaterialID=RawMaterial.ID" & vbCrLf & _
                "LEFT JOIN RawMaterialCost ON RawMaterial.ID=RawMaterialCost.RawMaterialID AND RawMaterialCost.LocationID=@LocationID" & vbCrLf & _
                "LEFT JOIN ComponentOperationLink ON Component.ID=ComponentOperationLink.ComponentID" & vbCrLf & _
                "LEFT JOIN Operation ON ComponentOperationLink.OperationID=Operation.ID" & vbCrLf & _
                "LEFT JOIN OperationCost ON Operation.ID=OperationCost.OperationID AND OperationCost.LocationID=@LocationID" & vbCrLf & _
                "WHERE MasterKit.ID=@MasterKitID" & vbCrLf & _
                "ORDER BY Assembly.Name,Component.Name,Operation.Name"
            Me._commandCollection(0).CommandType = Global.System.Data.CommandType.Text
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@LocationID", Global.System.Data.SqlDbType.BigInt, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "LocationID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
            Me._commandCollection(0).Parameters.Add(New Global.System.Data.SqlClient.SqlParameter("@MasterKitID", Global.System.Data.SqlDbType.BigInt, 8, Global.System.Data.ParameterDirection.Input, 0, 0, "MasterKitID", Global.System.Data.DataRowVersion.Current, false, Nothing, "", "", ""))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter"),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Fill, true)>  _
        Public Overloads Overridable Function Fill(ByVal dataTable As dsBOM.BOMDataTableDataTable, ByVal LocationID As Long, ByVal MasterKitID As Long) As Integer
            Me.Adapter.SelectCommand = Me.CommandCollection(0)
            Me.Adapter.SelectCommand.Parameters(0).Value = CType(LocationID,Long)
            Me.Adapter.SelectCommand.Parameters(1).Value = CType(MasterKitID,Long)
            If (Me.ClearBeforeFill = true) Then
                dataTable.Clear
            End If
            Dim returnValue As Integer = Me.Adapter.Fill(dataTable)
            Return returnValue
        End Function
        
    End Class
End Namespace
