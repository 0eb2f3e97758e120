' Reports from the program's menu and screens: each report name through ReportProcessQueue to its
' GalvaRia.Reporting function, shown with the stand-in database's rows.
Imports AlvaVia

''' <summary>
''' The constructor signs in as admin, so each test starts from a signed-in main window. Each test
''' checks a report by its type and by tagged names from the rows that test inserted.
''' </summary>
Public Class ReportTests
    Public Sub New()
        AppHarness.SignInAdmin()
    End Sub

    ''' <summary>
    ''' Runs a click that opens one report window and returns the report it shows and its text.
    ''' </summary>
    Private Shared Function OpenReport(click As Action) As Tuple(Of Object, String)
        ' The whole count, click, check and dispose sequence runs as one AppHarness.UI call, and
        ' the tuple it builds is what that call returns to the test.
        Return AppHarness.UI(Function()
                                 ' Counting report windows before the click lets the check after
                                 ' it demand exactly one new one. A click that opens none, or
                                 ' opens two, fails the Assert right here.
                                 Dim before As Integer = AppHarness.Mdi.MdiChildren.OfType(Of ReportProcessQueue)().Count()
                                 click()
                                 Dim queues = AppHarness.Mdi.MdiChildren.OfType(Of ReportProcessQueue)().ToList()
                                 Assert.Equal(before + 1, queues.Count)
                                 ' The test reads the last ReportProcessQueue in MdiChildren order
                                 ' as the window the click opened.
                                 Dim q As ReportProcessQueue = queues.Last()
                                 ' ReportSource gives the report object for the type checks. The
                                 ' text of the viewer's first child control is the string the
                                 ' Contains and DoesNotContain checks search.
                                 Dim shown = Tuple.Create(q.CrystalReportViewer1.ReportSource, q.CrystalReportViewer1.Controls(0).Text)
                                 ' Disposing the window removes it from MdiChildren, so the count
                                 ' for the next OpenReport call starts from the same number again.
                                 q.Dispose()
                                 Return shown
                             End Function)
    End Function

    <Fact>
    Public Sub ListingsFromTheMenuShowTheRowsTheDatabaseHolds()
        ' One tag suffixes every name in this test, so a Contains check can only match rows
        ' inserted here.
        Dim t As String = Tag()
        Dim op As Long = Insert("Operation", "Name", "Op" & t, "Description", "", "InActive", False)
        Insert("Vendor", "Name", "Ven" & t, "Address1", "", "Address2", "", "City", "", "State", "", "Zip", "", "Phone", "", "Email", "", "InActive", False)
        Dim rm As Long = Insert("RawMaterial", "Name", "RM" & t, "Description", "", "Grade", "", "Length", 1, "Width", 1, "Thickness", 1, "UOM", "EA", "InActive", False)
        NewKit(t, 1)
        Dim comp As Long = NewComponent(t, rm, 1)
        ' Linking the operation to the component gives the with-operations listing an operation
        ' name to print under the component.
        Insert("ComponentOperationLink", "ComponentID", comp, "OperationID", op, "Qty", 5)

        ' Each tuple holds a menu item, the report class it should show and a tagged name the text
        ' must contain. Both component listings use one report class, and only the with-operations
        ' item expects the operation name.
        Dim cases = {Tuple.Create(AppHarness.Mdi.optReportOperationListing, GetType(GalvaRia.crptOperationListingReport), "Op" & t),
                     Tuple.Create(AppHarness.Mdi.optReportVendorListing, GetType(GalvaRia.crptVendorListingReport), "Ven" & t),
                     Tuple.Create(AppHarness.Mdi.optReportRawMaterialListing, GetType(GalvaRia.crptRawMaterialListingReport), "RM" & t),
                     Tuple.Create(AppHarness.Mdi.optReportMasterKitListing, GetType(GalvaRia.crptMasterKitListingReport), "Kit" & t),
                     Tuple.Create(AppHarness.Mdi.optReportComponentListing, GetType(GalvaRia.crptComponentListingReport), "Comp" & t),
                     Tuple.Create(AppHarness.Mdi.optReportComponentListingWithOperations, GetType(GalvaRia.crptComponentListingReport), "Op" & t)}
        For Each c In cases
            Dim shown = OpenReport(Sub() c.Item1.PerformClick())
            Assert.IsType(c.Item2, shown.Item1)
            Assert.Contains(c.Item3, shown.Item2)
        Next
        ' None of the six reports may leave a message in the harness.
        Assert.Empty(AppHarness.TakeMessages())
        ' Without details the component listing leaves out the operations.
        Dim plain = OpenReport(Sub() AppHarness.Mdi.optReportComponentListing.PerformClick())
        ' The same report class with no operation name in its text shows that the detail flag is
        ' what differs between the two menu items.
        Assert.DoesNotContain("Op" & t, plain.Item2)
    End Sub

    <Fact>
    Public Sub BomCostReportShowsTheKitAtTheLocation()
        Dim t As String = Tag()
        ' The kit links to its assembly with Qty 2, so the BOM report has one assembly row to show
        ' under the kit at the new location.
        Dim loc As Long = NewLocation(t)
        Dim kit As Long = NewKit(t, 1)
        Dim asm As Long = NewAssembly(t, True)
        Insert("MasterKitAssemblyLink", "MasterKitID", kit, "AssemblyID", asm, "Qty", 2)
        ' The menu click only opens the BOMCostReport selection form. The report window comes
        ' later, from its Print button.
        AppHarness.UI(Sub() AppHarness.Mdi.optReportBOM.PerformClick())
        Dim f As BOMCostReport = AppHarness.Child(Of BOMCostReport)()
        ' The combo picks go inside the click action so that OpenReport counts only the window
        ' that Print opens.
        Dim shown = OpenReport(Sub()
                                   Pick(f.cmbLocation, loc)
                                   Pick(f.cmbMasterKit, kit)
                                   f.btnPrint.PerformClick()
                               End Sub)
        Assert.IsType(Of GalvaRia.crptBOMReport)(shown.Item1)
        Assert.Contains("Kit" & t, shown.Item2)
        Assert.Contains("Asm" & t, shown.Item2)
        ' The selection form stays open after printing and is disposed here on its own.
        AppHarness.UI(Sub() f.Dispose())
    End Sub

    <Fact>
    Public Sub EmployeePunchDetailOpensFromTheReportsMenu()
        Dim t As String = Tag()
        ' Emp has department Dept and supervisor Boss. Other has department Yard and no
        ' supervisor. Both punch on the same day, so each filter below keeps exactly one of them.
        Dim dept As Long = Insert("EmployeeDepartments", "Name", "Dept" & t)
        Dim otherDept As Long = Insert("EmployeeDepartments", "Name", "Yard" & t)
        Dim boss As Long = Insert("LineEmployees", "Name", "Boss" & t, "IsSupervisor", True, "InActive", False)
        Dim emp As Long = Insert("LineEmployees", "Name", "Emp" & t, "IsSupervisor", False, "InActive", False, "SupervisorID", boss)
        Dim other As Long = Insert("LineEmployees", "Name", "Other" & t, "IsSupervisor", False, "InActive", False)
        Insert("EmployeePunches", "EmployeeID", emp, "DepartmentID", dept, "PunchDate", New Date(2030, 5, 6), "PunchIn", New Date(2030, 5, 6, 7, 0, 0), "PunchOut", New Date(2030, 5, 6, 15, 30, 0))
        Insert("EmployeePunches", "EmployeeID", other, "DepartmentID", otherDept, "PunchDate", New Date(2030, 5, 6), "PunchIn", New Date(2030, 5, 6, 7, 0, 0), "PunchOut", New Date(2030, 5, 6, 15, 30, 0))
        AppHarness.UI(Sub() AppHarness.Mdi.optReportEmployeePunchDetail.PerformClick())
        Dim f As EmployeePunchDetailReport = AppHarness.Child(Of EmployeePunchDetailReport)()
        Dim shown = OpenReport(Sub()
                                   ' The start and end dates bracket the punch day, so the
                                   ' unfiltered print must show both employees.
                                   f.dtStart.Value = New Date(2030, 5, 1)
                                   f.dtEnd.Value = New Date(2030, 5, 31)
                                   f.btnPrint.PerformClick()
                               End Sub)
        Assert.IsType(Of GalvaRia.crptEmployeePunchDetailReport)(shown.Item1)
        Assert.Contains("Emp" & t, shown.Item2)
        Assert.Contains("Other" & t, shown.Item2)
        ' A ticked filter keeps its department, supervisor's employees or employee alone.
        For Each c In {Tuple.Create(f.chkDepartment, f.cmbDepartment, dept, "Emp", "Other"),
                       Tuple.Create(f.chkSupervisor, f.cmbSupervisor, boss, "Emp", "Other"),
                       Tuple.Create(f.chkEmployee, f.cmbEmployee, other, "Other", "Emp")}
            ' Each case ticks one filter, picks its ID and prints. Department Dept and supervisor
            ' Boss keep only Emp, and employee Other keeps only Other.
            Dim filtered = OpenReport(Sub()
                                          c.Item1.Checked = True
                                          Pick(c.Item2, c.Item3)
                                          f.btnPrint.PerformClick()
                                          ' Unticking the box after printing means the next case
                                          ' prints with its own filter alone and no filter left
                                          ' over from this one.
                                          c.Item1.Checked = False
                                      End Sub)
            Assert.Contains(c.Item4 & t, filtered.Item2)
            Assert.DoesNotContain(c.Item5 & t, filtered.Item2)
        Next
        AppHarness.UI(Sub() f.Dispose())
    End Sub

    <Fact>
    Public Sub ScheduleReportsShowTheScheduledResources()
        Dim t As String = Tag()
        Dim loc As Long = NewLocation(t)
        ' The schedule is dated today.
        Dim sched As Long = NewSchedule(t, loc, Now.Date)
        Dim kit As Long = NewKit(t, 1)
        ' The made assembly reaches the component, and through it the raw material and the
        ' operation. The bought assembly appears only as itself, which is what lets each resource
        ' report be told apart.
        Dim made As Long = NewAssembly(t & "m", True)
        Dim bought As Long = NewAssembly(t & "b", False)
        Insert("MasterKitAssemblyLink", "MasterKitID", kit, "AssemblyID", made, "Qty", 1)
        Insert("MasterKitAssemblyLink", "MasterKitID", kit, "AssemblyID", bought, "Qty", 1)
        Dim rm As Long = Insert("RawMaterial", "Name", "RM" & t, "Description", "", "Grade", "", "Length", 1, "Width", 1, "Thickness", 1, "UOM", "EA", "InActive", False)
        Dim comp As Long = NewComponent(t, rm, 1)
        Insert("AssemblyComponentLink", "AssemblyID", made, "ComponentID", comp, "Qty", 1)
        Dim op As Long = Insert("Operation", "Name", "Op" & t, "Description", "", "InActive", False)
        Insert("ComponentOperationLink", "ComponentID", comp, "OperationID", op, "Qty", 6)
        ' The schedule item uses ScheduleDayID 0 and quantity 2.
        Dim item As Long = Insert("ScheduleItem", "ScheduleID", sched, "ScheduleDayID", 0, "MasterKitID", kit, "Quantity", 2)
        ' Each assembly of the item gets its make or buy row, true for the made one and false for
        ' the bought one.
        Insert("ScheduleItemAssembly", "ScheduleID", sched, "ScheduleItemID", item, "AssemblyID", made, "Make", True)
        Insert("ScheduleItemAssembly", "ScheduleID", sched, "ScheduleItemID", item, "AssemblyID", bought, "Make", False)

        AppHarness.UI(Sub() AppHarness.Mdi.optScheduleNavigator.PerformClick())
        Dim nav As ScheduleNavigator = AppHarness.Child(Of ScheduleNavigator)()
        ' Picking the location first gives the navigator's report buttons this test's location to
        ' work from.
        AppHarness.UI(Sub() Pick(nav.cmbLocation, loc))
        ' The buy report is expected to name the bought assembly, "Asm" plus tag plus "b". The
        ' component, material and both labor reports are expected to name the parts that hang
        ' under the made assembly.
        Dim cases = {Tuple.Create(nav.btnScheduleReport, GetType(GalvaRia.crptScheduleReport), "Kit" & t),
                     Tuple.Create(nav.btnBuyReport, GetType(GalvaRia.crptScheduleResourceBuyReport), "Asm" & t & "b"),
                     Tuple.Create(nav.btnComponentReport, GetType(GalvaRia.crptScheduleResourceCompMakeReport), "Comp" & t),
                     Tuple.Create(nav.btnMaterialReport, GetType(GalvaRia.crptScheduleResourceMaterialReport), "RM" & t),
                     Tuple.Create(nav.btnLaborReport, GetType(GalvaRia.crptScheduleResourceLaborReport), "Op" & t),
                     Tuple.Create(nav.btnProductionLaborReport, GetType(GalvaRia.crptProductionScheduleLaborReport), "Op" & t)}
        For Each c In cases
            Dim shown = OpenReport(Sub() c.Item1.PerformClick())
            Assert.IsType(c.Item2, shown.Item1)
            Assert.Contains(c.Item3, shown.Item2)
        Next
        Assert.Empty(AppHarness.TakeMessages())
        ' The navigator is disposed only after all six reports, because every case clicks one of
        ' its buttons.
        AppHarness.UI(Sub() nav.Dispose())
    End Sub
End Class
