Imports System.Data.SqlClient
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports PdfSharp.Pdf
Imports PdfSharp.Pdf.Content
Imports PdfSharp.Pdf.Content.Objects
Imports PdfSharp.Pdf.IO

''' <summary>
''' Each Reporting job through the SQL Server stand-in (stubs/SqlServer/start.sh must be running),
''' over one set of rows written here: a schedule at its own location with a master kit, an
''' assembly made and one bought, a component with its raw material and operation, the costs,
''' a load sheet ticket, a vendor and an employee's punches.
''' </summary>
Public Class ReportingTests

    ''' <summary>The rows every test reads; written once a run, each name ending in Tag.</summary>
    Private Class Data
        ''' <summary>
        ''' Eight hex digits of a GUID formatted without dashes. Every name written ends with it,
        ''' which separates this run's rows from rows left by earlier runs; the tests filter on it.
        ''' </summary>
        Public ReadOnly Tag As String = Guid.NewGuid().ToString("N").Substring(0, 8)
        ''' <summary>
        ''' The schedule is dated on this day, and the punch dates are counted from it. The schedule
        ''' jobs use it as both the start and the end of their range.
        ''' </summary>
        Public ReadOnly Day As New Date(2031, 3, 11)
        ''' <summary>
        ''' Identities filled in by the constructor and passed to the jobs by Run.
        ''' </summary>
        Public LocationID, ScheduleID, MasterKitID, TicketID As Long
        ''' <summary>
        ''' Stored on the load sheet ticket row and passed as the user name to the load sheet and
        ''' punch detail jobs.
        ''' </summary>
        Public ReadOnly UserName As String = "rpt" & Tag

        ''' <summary>
        ''' Open only inside the constructor's Using block, which disposes it; Insert uses it for
        ''' every row.
        ''' </summary>
        Private cn As SqlConnection

        Private Function Insert(table As String, audit As Boolean, ParamArray values() As Object) As Long
            Dim cols As New List(Of String)
            Dim cmd As New SqlCommand With {.Connection = cn}
            ' The loop steps by pairs. An odd count of values leaves the last name without a
            ' value, and reading i + 1 then fails.
            For i As Integer = 0 To values.Length - 1 Step 2
                cols.Add(values(i))
                cmd.Parameters.AddWithValue("@" & values(i), values(i + 1))
            Next
            ' Built before the audit columns are added, so it lists only the caller's parameters.
            Dim vals As String = String.Join(",", cols.Select(Function(c) "@" & c))
            If audit Then
                cols.AddRange({"EnteredDate", "EnteredBy", "EditedDate", "EditedBy"})
                vals &= ",GETDATE(),'test',GETDATE(),'test'"
            End If
            cmd.CommandText = "INSERT INTO " & table & " (" & String.Join(",", cols) & ") VALUES (" & vals & ");SELECT @@IDENTITY;"
            ' ExecuteScalar returns the first column of the SELECT, converted here to Long.
            Return CLng(cmd.ExecuteScalar())
        End Function

        ''' <summary>
        ''' The inserts run in dependency order: every foreign key comes from an ID returned by an
        ''' earlier insert. A parent row must therefore be written before anything that refers to
        ''' it.
        ''' </summary>
        Public Sub New()
            cn = New SqlConnection(CS)
            ' Disposing the connection at the end closes it, so Insert works only during
            ' construction.
            Using cn
                cn.Open()
                LocationID = Insert("Location", True, "Name", "Loc" & Tag, "Address1", "", "Address2", "", "City", "", "State", "", "Zip", "", "Phone", "", "Email", "", "InActive", False, "RawMaterialOHPercent", 0.1)
                Dim lineID = Insert("ScheduleLine", True, "Name", "Line" & Tag, "Description", "")
                Dim blockID = Insert("DateBlock", True, "Name", "Block" & Tag, "Description", "")
                Dim dayID = Insert("ScheduleDay", True, "Name", "Day" & Tag, "Description", "")
                Dim typeID = Insert("ComponentType", True, "Name", "Type" & Tag, "Description", "")
                Insert("Vendor", True, "Name", "Vendor" & Tag, "Address1", "", "Address2", "", "City", "", "State", "", "Zip", "", "Phone", "", "Email", "", "InActive", False)
                Dim opID = Insert("Operation", True, "Name", "Op" & Tag, "Description", "Cut", "StandardCost", 2.5, "InActive", False)
                Dim rmID = Insert("RawMaterial", True, "Name", "RM" & Tag, "Description", "Board", "Grade", "A", "Length", 96, "Width", 48, "Thickness", 0.75, "UOM", "EA", "StandardCost", 30, "InActive", False)
                Dim compID = Insert("Component", True, "Name", "Comp" & Tag, "Description", "Side", "TypeID", typeID, "RawMaterialID", rmID, "Qty", 0.5, "Length", 30, "Width", 20, "Thickness", 0.75, "RouterProgramCode", "RP" & Tag, "Instructions", "", "InActive", False)
                ' The component carries the operation with a Qty of 6.
                Insert("ComponentOperationLink", False, "ComponentID", compID, "OperationID", opID, "Qty", 6.0)
                ' One assembly is to be made and one bought; the ScheduleItemAssembly rows below
                ' set Make the same way.
                Dim makeID = Insert("Assembly", True, "Name", "Make" & Tag, "Description", "Cabinet", "Notes", "", "MakeByDefault", True, "InActive", False)
                Dim buyID = Insert("Assembly", True, "Name", "Buy" & Tag, "Description", "Hinge", "Notes", "", "MakeByDefault", False, "InActive", False)
                ' Two of the component go into each made assembly, the 2 in the expected quantity
                ' in JobsKeepToTheirFilters.
                Insert("AssemblyComponentLink", False, "AssemblyID", makeID, "ComponentID", compID, "Qty", 2.0)
                ' The kit holds one made assembly and four bought ones.
                MasterKitID = Insert("MasterKit", False, "Name", "Kit" & Tag, "Description", "Kit", "Notes", "", "KitTypeID", 0, "InActive", False, "LoadTicketQty", 1)
                Insert("MasterKitAssemblyLink", False, "MasterKitID", MasterKitID, "AssemblyID", makeID, "Qty", 1.0)
                Insert("MasterKitAssemblyLink", False, "MasterKitID", MasterKitID, "AssemblyID", buyID, "Qty", 4.0)
                ' Each TotalCost is the sum of its parts: 60 + 6 = 66 here, 30 + 3 = 33 for the
                ' raw material, and 1.0 + 0.1 + 15 + 1.5 = 17.6 for the component.
                Insert("OperationCost", False, "OperationID", opID, "LocationID", LocationID, "StandardCost", 60.0, "OHCost", 6.0, "TotalCost", 66.0)
                Insert("RawMaterialCost", False, "RawMaterialID", rmID, "LocationID", LocationID, "Yeild", 0, "StandardCost", 30.0, "OHCost", 3.0, "TotalCost", 33.0)
                Insert("ComponentCost", False, "ComponentID", compID, "LocationID", LocationID, "LaborCost", 1.0, "LaborOHCost", 0.1, "MaterialCost", 15.0, "MaterialOHCost", 1.5, "TotalCost", 17.6)
                ' Only the bought assembly gets a cost row, a BuyCost of 3.
                Insert("AssemblyCost", False, "AssemblyID", buyID, "LocationID", LocationID, "BuyCost", 3.0)
                ScheduleID = Insert("Schedule", True, "SchedDate", Day, "LocationID", LocationID, "ScheduleLineID", lineID, "DateBlockID", blockID, "Status", "Open", "Notes", "", "Name", "Sched" & Tag)
                ' Three kits are scheduled. With one made assembly per kit and two components in
                ' each, that is 3 × 1 × 2 = 6 components to make.
                Dim itemID = Insert("ScheduleItem", False, "ScheduleID", ScheduleID, "ScheduleDayID", dayID, "MasterKitID", MasterKitID, "Quantity", 3)
                Insert("ScheduleItemAssembly", False, "ScheduleID", ScheduleID, "ScheduleItemID", itemID, "AssemblyID", makeID, "Make", True)
                Insert("ScheduleItemAssembly", False, "ScheduleID", ScheduleID, "ScheduleItemID", itemID, "AssemblyID", buyID, "Make", False)
                ' A load sheet ticket for this schedule, owned by UserName and stamped with the
                ' current time; the load sheet tests find it by user name or by its ID.
                TicketID = Insert("tmpLoadSheetReport", False, "SchedID", ScheduleID, "ScheduleDayID", dayID, "MasterKitID", MasterKitID, "LoadTicketQty", 1, "SIQty", 3, "UserName", UserName, "EnteredDate", Now)
                Dim deptID = Insert("EmployeeDepartments", False, "Name", "Dept" & Tag)
                ' Two employees, so that one punch falls inside the punch detail range and one
                ' falls outside it.
                Dim inID = Insert("LineEmployees", False, "Name", "In" & Tag, "IsSupervisor", False, "InActive", False)
                Dim outID = Insert("LineEmployees", False, "Name", "Out" & Tag, "IsSupervisor", False, "InActive", False)
                ' An eight-hour punch on the day after Day, inside the Day to Day + 1 range that
                ' Run passes.
                Insert("EmployeePunches", False, "EmployeeID", inID, "DepartmentID", deptID, "PunchDate", Day.AddDays(1), "PunchIn", Day.AddDays(1).AddHours(7), "PunchOut", Day.AddDays(1).AddHours(15))
                ' Two days after Day, which is outside that range.
                Insert("EmployeePunches", False, "EmployeeID", outID, "DepartmentID", deptID, "PunchDate", Day.AddDays(2), "PunchIn", Day.AddDays(2).AddHours(7), "PunchOut", Day.AddDays(2).AddHours(15))
            End Using
        End Sub
    End Class

    ''' <summary>
    ''' Lazy delays writing until the first test reads Value, then shares one Data among all tests.
    ''' Its default thread-safe mode runs the constructor once even if tests start together, and an
    ''' exception from it is cached and rethrown to every later reader.
    ''' </summary>
    Private Shared ReadOnly Rows As New Lazy(Of Data)(Function() New Data())

    ' GalvaRia's CS entry of this assembly's app.config, read directly: Mono's settings provider
    ' reads only the entry assembly's config, and a test run has none.
    Private Shared ReadOnly Property CS As String
        Get
            ' ConnectionStrings returns Nothing for a missing entry, so reading ConnectionString
            ' then throws.
            Return System.Configuration.ConfigurationManager.ConnectionStrings("GalvaRia.My.MySettings.CS").ConnectionString
        End Get
    End Property

    Private Shared Function Setup() As GalvaRia.SetupClass
        ' These four headings are what JobFillsItsDataSetAndHeadsItsReport expects on every
        ' report.
        Return New GalvaRia.SetupClass(CS, "Head One", "Head Two", "Head Three", "Head Four")
    End Function

    ''' <summary>Runs a job the way its callers do, with the given return code.</summary>
    Private Shared Function Run(job As String, code As Integer) As Object
        ' The first use of Rows writes the rows to the database.
        Dim d As Data = Rows.Value
        Select Case job
            ' Every schedule job gets the same arguments: this run's location, Day as both ends of
            ' the range, and this run's schedule.
            Case "Schedule" : Return GalvaRia.Reporting.ScheduleReportPrint(Setup(), code, d.LocationID, d.Day, d.Day, d.ScheduleID, 0, True)
            Case "ScheduleBuy" : Return GalvaRia.Reporting.ScheduleBuyReportPrint(Setup(), code, d.LocationID, d.Day, d.Day, d.ScheduleID, 0, True)
            Case "ScheduleComponent" : Return GalvaRia.Reporting.ScheduleComponentReportPrint(Setup(), code, d.LocationID, d.Day, d.Day, d.ScheduleID, 0, True)
            Case "ScheduleMaterial" : Return GalvaRia.Reporting.ScheduleMaterialReportPrint(Setup(), code, d.LocationID, d.Day, d.Day, d.ScheduleID, 0, True)
            Case "ScheduleLabor" : Return GalvaRia.Reporting.ScheduleLaborReportPrint(Setup(), code, d.LocationID, d.Day, d.Day, d.ScheduleID, 0, True)
            Case "ProductionScheduleLabor" : Return GalvaRia.Reporting.ProductionScheduleLaborPrint(Setup(), code, d.LocationID, d.Day, d.Day, d.ScheduleID, 0, True)
            ' The load sheet is filtered on today's date and UserName, because the ticket row is
            ' stamped with Now.
            Case "LoadSheet" : Return GalvaRia.Reporting.LoadSheetReportPrint(Setup(), code, 0, Now.Date, Now.Date, 0, 0, d.UserName, False)
            Case "BOM" : Return GalvaRia.Reporting.BOMPrint(Setup(), code, d.LocationID, d.MasterKitID, True)
            Case "ComponentListing" : Return GalvaRia.Reporting.ComponentListingPrint(Setup(), code, True, True)
            Case "MasterKitListing" : Return GalvaRia.Reporting.MasterKitListingPrint(Setup(), code, True)
            Case "OperationListing" : Return GalvaRia.Reporting.OperationListingPrint(Setup(), code, True)
            Case "RawMaterialListing" : Return GalvaRia.Reporting.RawMaterialListingPrint(Setup(), code, True)
            Case "VendorListing" : Return GalvaRia.Reporting.VendorListingPrint(Setup(), code, True)
            ' A range from Day to the following day, which holds the In employee's punch but not
            ' the Out one.
            Case "EmployeePunchDetail" : Return GalvaRia.Reporting.EmployeePunchDetailReportPrint(Setup(), code, d.Day, d.Day.AddDays(1), 0, 0, 0, d.UserName, True)
        End Select
        ' Every case returns, so only an unknown job name reaches this line.
        Throw New ArgumentException(job)
    End Function

    ''' <summary>Code 1 gives the DataSet holding the rows written; code 2 the report with the
    ''' four heading lines of the setup.</summary>
    <Theory>
    <InlineData("Schedule", "ScheduleReportDataTable", "MasterKitName", "Kit")>
    <InlineData("ScheduleBuy", "BuyMaterialDataTable", "AssemblyName", "Buy")>
    <InlineData("ScheduleComponent", "MakeComponentDataTable", "ComponentName", "Comp")>
    <InlineData("ScheduleMaterial", "MakeMaterialDataTable", "RawMaterialName", "RM")>
    <InlineData("ScheduleLabor", "MakeLaborDataTable", "OperationName", "Op")>
    <InlineData("ProductionScheduleLabor", "ProductionScheduleLaborDataTable", "OperationName", "Op")>
    <InlineData("LoadSheet", "ComponentRouterNestData", "Desc1", "Comp")>
    <InlineData("BOM", "BOMDataTable", "OperationName", "Op")>
    <InlineData("ComponentListing", "ComponentDataTable", "OperationName", "Op")>
    <InlineData("MasterKitListing", "MasterKitDataTable", "Name", "Kit")>
    <InlineData("OperationListing", "OperationDataTable", "Name", "Op")>
    <InlineData("RawMaterialListing", "RawMaterialDataTable", "Name", "RM")>
    <InlineData("VendorListing", "VendorDataTable", "Name", "Vendor")>
    <InlineData("EmployeePunchDetail", "EmployeePunchDetailDataTable", "EmployeeName", "In")>
    Public Sub JobFillsItsDataSetAndHeadsItsReport(job As String, table As String, column As String, name As String)
        ' Run returns Object, so this conversion happens at run time and fails if code 1 gives
        ' anything other than a DataSet.
        Dim ds As DataSet = Run(job, 1)
        ' The filter reads, for example, MasterKitName='Kit' followed by the tag. Single fails on
        ' zero matches or on more than one, so the job must neither drop nor duplicate the row.
        Assert.Single(ds.Tables(table).Select(column & "='" & name & Rows.Value.Tag & "'"))

        Dim cr As ReportClass = Run(job, 2)
        ' Each heading is looked up by name among the report objects and cast to TextObject, so an
        ' object of any other type fails the cast.
        Dim heads = {"txtHeader1", "txtHeader2", "txtHeader3", "txtHeader4"}.Select(Function(n) CType(cr.ReportDefinition.ReportObjects.Item(n), TextObject).Text)
        ' The comparison is ordered, so heading one to heading four must match in sequence.
        Assert.Equal({"Head One", "Head Two", "Head Three", "Head Four"}, heads)
    End Sub

    <Fact>
    Public Sub JobsKeepToTheirFilters()
        Dim d As Data = Rows.Value
        ' The punch of the day after the range is left out.
        Dim punches As DataSet = Run("EmployeePunchDetail", 1)
        Assert.Empty(punches.Tables(0).Select("EmployeeName='Out" & d.Tag & "'"))
        ' The assembly bought is no assembly to make, and the one made is not bought.
        Dim make As DataSet = Run("ScheduleComponent", 1)
        ' 3 kits × 1 made assembly × 2 components = 6. Only the first row of the table is read.
        Assert.Equal(3.0 * 1 * 2, make.Tables("MakeComponentDataTable").Rows(0)("MaterialQtyExt"))
        Dim buy As DataSet = Run("ScheduleBuy", 1)
        Assert.Empty(buy.Tables("BuyMaterialDataTable").Select("AssemblyName='Make" & d.Tag & "'"))
        ' A load sheet by ticket holds that ticket's rows alone.
        Dim sheet As DataSet = GalvaRia.Reporting.LoadSheetReportPrint(Setup(), 1, 0, Now.Date, Now.Date, 0, 0, "", False, d.TicketID)
        ' Assert.All passes on an empty table, so the next line requires the sheet table to have
        ' rows.
        Assert.All(sheet.Tables("ComponentRouterNestData").Rows.Cast(Of DataRow), Sub(r) Assert.Equal(d.TicketID, r("LoadSheetID")))
        Assert.NotEmpty(sheet.Tables("LoadSheetDataTable").Rows)
    End Sub

    <Fact>
    Public Sub LoadSheetCode4IsAPdfWithTheTicketsRows()
        Dim d As Data = Rows.Value
        ' Code 4 returns the report as PDF bytes.
        Dim bytes As Byte() = GalvaRia.Reporting.LoadSheetReportPrint(Setup(), 4, 0, Now.Date, Now.Date, 0, 0, d.UserName, False, d.TicketID)
        Dim text As New Text.StringBuilder
        ' Opened as MiscReports.LoadSheets opens it, to merge its pages.
        Using pdf = PdfReader.Open(New MemoryStream(bytes), PdfDocumentOpenMode.Import)
            Assert.True(pdf.PageCount > 0)
        End Using
        ' A fresh stream is needed, because the first Using has disposed the earlier document.
        Using pdf = PdfReader.Open(New MemoryStream(bytes), PdfDocumentOpenMode.ReadOnly)
            For Each page As PdfPage In pdf.Pages
                ' ContentReader parses the page's content stream into operators and operands, and
                ' CollectText pulls the strings out of them.
                CollectText(ContentReader.ReadContent(page), text)
            Next
        End Using
        Dim s As String = text.ToString
        Assert.Contains("Head One", s)
        ' Together these check that the component, the schedule and the router program code all
        ' reach the printed page.
        Assert.Contains("Comp" & d.Tag, s)
        Assert.Contains("Sched" & d.Tag, s)
        Assert.Contains("RP" & d.Tag, s)
    End Sub

    ''' <summary>
    ''' Walks the parsed content depth-first. String literals are appended one per line, while
    ''' operators and nested sequences are searched recursively, so strings inside array operands
    ''' are found as well.
    ''' </summary>
    Private Shared Sub CollectText(seq As CSequence, text As Text.StringBuilder)
        For Each item As CObject In seq
            If TypeOf item Is CString Then text.Append(CType(item, CString).Value).Append(vbLf)
            If TypeOf item Is COperator Then CollectText(CType(item, COperator).Operands, text)
            If TypeOf item Is CSequence Then CollectText(CType(item, CSequence), text)
        Next
    End Sub

    <Fact>
    Public Sub ComponentListingShowsOperationsOnlyWithDetails()
        Dim d As Data = Rows.Value
        Dim export = Function(showDetails As Boolean) As String
                         ' Code 2 gives the ReportClass. Exporting it to Excel and reading the
                         ' stream as text lets the test search the raw output for names.
                         Dim cr As ReportClass = GalvaRia.Reporting.ComponentListingPrint(Setup(), 2, showDetails, True)
                         Return New StreamReader(cr.ExportToStream(ExportFormatType.Excel)).ReadToEnd()
                     End Function
        Dim withDetails As String = export(True)
        Assert.Contains("Comp" & d.Tag, withDetails)
        Assert.Contains("Op" & d.Tag, withDetails)
        ' Without details the component must still appear, but its operation must not.
        Dim without As String = export(False)
        Assert.Contains("Comp" & d.Tag, without)
        Assert.DoesNotContain("Op" & d.Tag, without)
    End Sub
End Class
