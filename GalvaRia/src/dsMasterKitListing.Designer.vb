'''<summary>
'''Typed dataset of the master kit listing.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsMasterKitListing"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class dsMasterKitListing
    Inherits Global.System.Data.DataSet
    
    Private tableMasterKitDataTable As MasterKitDataTableDataTable
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.DataSetName = "dsMasterKitListing"
        Me.tableMasterKitDataTable = New MasterKitDataTableDataTable()
        MyBase.Tables.Add(Me.tableMasterKitDataTable)
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property MasterKitDataTable() As MasterKitDataTableDataTable
        Get
            Return Me.tableMasterKitDataTable
        End Get
    End Property
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class MasterKitDataTableDataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "MasterKitDataTable"
            MyBase.Columns.Add(New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("Notes", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("InActive", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns("ID").AutoIncrement = true
            MyBase.Columns("ID").AutoIncrementSeed = -1
            MyBase.Columns("ID").AutoIncrementStep = -1
            MyBase.Columns("ID").ReadOnly = true
            MyBase.Columns("ID").AllowDBNull = false
            MyBase.Columns("ID").Unique = true
            Me.PrimaryKey = New Global.System.Data.DataColumn() {MyBase.Columns("ID")}
            MyBase.Columns("Name").MaxLength = 50
            MyBase.Columns("Description").MaxLength = 250
            MyBase.Columns("Notes").MaxLength = 1000
        End Sub
    End Class
    
End Class
