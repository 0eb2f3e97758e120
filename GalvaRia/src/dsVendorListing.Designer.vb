'''<summary>
'''Typed dataset of the vendor listing, filled and saved by VendorTableAdapter.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsVendorListing"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class dsVendorListing
    Inherits Global.System.Data.DataSet
    
    Private tableVendorDataTable As VendorDataTableDataTable
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.DataSetName = "dsVendorListing"
        Me.tableVendorDataTable = New VendorDataTableDataTable()
        MyBase.Tables.Add(Me.tableVendorDataTable)
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public ReadOnly Property VendorDataTable() As VendorDataTableDataTable
        Get
            Return Me.tableVendorDataTable
        End Get
    End Property
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class VendorDataTableDataTable
        Inherits Global.System.Data.DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "VendorDataTable"
            MyBase.Columns.Add(New Global.System.Data.DataColumn("ID", GetType(Long), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("Name", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("Address1", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("Address2", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("City", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("State", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("Zip", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("Phone", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("Email", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("InActive", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("EnteredDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("EnteredBy", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("EditedDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("EditedBy", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns("ID").AutoIncrement = true
            MyBase.Columns("ID").AutoIncrementSeed = -1
            MyBase.Columns("ID").AutoIncrementStep = -1
            MyBase.Columns("ID").ReadOnly = true
            MyBase.Columns("ID").AllowDBNull = false
            MyBase.Columns("ID").Unique = true
            Me.PrimaryKey = New Global.System.Data.DataColumn() {MyBase.Columns("ID")}
            MyBase.Columns("Name").MaxLength = 50
            MyBase.Columns("Address1").MaxLength = 50
            MyBase.Columns("Address2").MaxLength = 50
            MyBase.Columns("City").MaxLength = 50
            MyBase.Columns("State").MaxLength = 50
            MyBase.Columns("Zip").MaxLength = 50
            MyBase.Columns("Phone").MaxLength = 50
            MyBase.Columns("Email").MaxLength = 50
            MyBase.Columns("EnteredBy").MaxLength = 50
            MyBase.Columns("EditedBy").MaxLength = 50
        End Sub
    End Class
    
End Class
