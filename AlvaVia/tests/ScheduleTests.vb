' Scheduling jobs from the program's menu: Schedule Entry/Edit, Schedule Navigator with its load
' sheets, Part Navigator and Cost Roll Up, against the SQL Server stand-in.
Imports System.IO
Imports System.Reflection
Imports AlvaVia
Imports PdfSharp.Pdf
Imports PdfSharp.Pdf.Content
Imports PdfSharp.Pdf.Content.Objects
Imports PdfSharp.Pdf.IO

''' <summary>Rows the scheduling and report tests start from, each with its own tag.</summary>
Public Module SchedTestData
    ''' <summary>
    ''' "N" formats the GUID as 32 hex digits with no hyphens. The first 8 give a short suffix that
    ''' keeps names apart between tests and runs.
    ''' </summary>
    Public Function Tag() As String
        Return Guid.NewGuid().ToString("N").Substring(0, 8)
    End Function

    ''' <summary>Inserts a row from name/value pairs (audit columns added) and returns its ID.</summary>
    Public Function Insert(table As String, ParamArray pairs As Object()) As Long
        ' Four tables get no audit columns. Every other table gets EnteredDate, EnteredBy,
        ' EditedDate and EditedBy, with the current time and "test".
        Dim all As New List(Of Object)(pairs)
        If Not {"ScheduleItemAssembly", "EmployeeDepartments", "LineEmployees", "EmployeePunches"}.Contains(table) Then
            all.AddRange({"EnteredDate", Now, "EnteredBy", "test", "EditedDate", Now, "EditedBy", "test"})
        End If
        Dim cols As New List(Of String), names As New List(Of String), values As New List(Of Object)
        ' The pairs alternate column name and value. An odd count makes all(i + 1) run past the
        ' end of the list and throw.
        For i As Integer = 0 To all.Count - 1 Step 2
            cols.Add(CStr(all(i)))
            ' Each value gets a parameter named by its position, @p0, @p1 and so on, matching the
            ' order passed to AppHarness.Scalar.
            names.Add("@p" & values.Count)
            values.Add(all(i + 1))
        Next
        ' Table and column names are joined into the SQL text, while values go as parameters.
        ' SELECT @@IDENTITY after the INSERT returns the new row's identity, which CLng turns into
        ' the ID.
        Return CLng(AppHarness.Scalar("INSERT INTO " & table & " (" & String.Join(",", cols) & ") VALUES (" & String.Join(",", names) & ");SELECT @@IDENTITY;", values.ToArray()))
    End Function

    Public Function NewLocation(t As String, Optional ohPercent As Double = 0) As Long
        ' A new location gets blank address fields, is active, and has an overhead percent of 0
        ' unless a value is given.
        Return Insert("Location", "Name", "Loc" & t, "Address1", "", "Address2", "", "City", "", "State", "", "Zip", "", "Phone", "", "Email", "", "InActive", False, "RawMaterialOHPercent", ohPercent)
    End Function

    Public Function NewKit(t As String, loadTicketQty As Integer, Optional doc As Byte() = Nothing) As Long
        ' Each kit gets its own KitType row, tagged the same way.
        Dim kitType As Long = Insert("KitType", "Name", "KT" & t, "Description", "")
        ' Casting doc.Length to Object keeps DocSize null when there is no document. If(…,
        ' Nothing, Integer) would otherwise turn Nothing into 0.
        Return Insert("MasterKit", "Name", "Kit" & t, "Description", "Kit " & t, "Notes", "", "KitTypeID", kitType, "LoadTicketQty", loadTicketQty, "InActive", False,
                      "DocName", If(doc Is Nothing, Nothing, "doc.pdf"), "DocSize", If(doc Is Nothing, Nothing, CType(doc.Length, Object)), "DocType", If(doc Is Nothing, Nothing, "application/pdf"), "DocData", doc)
    End Function

    Public Function NewAssembly(t As String, makeByDefault As Boolean) As Long
        Return Insert("Assembly", "Name", "Asm" & t, "Description", "", "Notes", "", "MakeByDefault", makeByDefault, "InActive", False)
    End Function

    Public Function NewComponent(t As String, rawMaterialID As Long, qty As Double) As Long
        ' Each component gets its own ComponentType. Length, Width and Thickness are fixed at 1,
        ' and the router program code is "R" plus the tag.
        Dim type As Long = Insert("ComponentType", "Name", "CT" & t, "Description", "")
        Return Insert("Component", "Name", "Comp" & t, "Description", "", "TypeID", type, "RawMaterialID", rawMaterialID, "Qty", qty, "Length", 1, "Width", 1, "Thickness", 1,
                      "RouterProgramCode", "R" & t, "Instructions", "", "InActive", False)
    End Function

    Public Function NewSchedule(t As String, locationID As Long, day As Date) As Long
        ' The schedule is Open, with ScheduleLineID and DateBlockID 0 and the name "Sched" plus
        ' the tag that later searches look for.
        Return Insert("Schedule", "SchedDate", day, "LocationID", locationID, "ScheduleLineID", 0, "DateBlockID", 0, "Status", "Open", "Notes", "", "Name", "Sched" & t)
    End Function

    ''' <summary>Picks the list entry with this ID.</summary>
    Public Sub Pick(cmb As ComboBox, id As Long)
        ' IDs are compared as strings, so a list item whose ID is not a Long still matches. If no
        ' item matches, First throws.
        cmb.SelectedItem = cmb.Items.Cast(Of ListItem)().First(Function(i) i.ID.ToString = id.ToString)
    End Sub

    ''' <summary>Raises a grid's cell click or double click as the mouse would.</summary>
    Public Sub Click(grid As DataGridView, row As Integer, Optional twice As Boolean = False)
        ' Calling the grid's protected OnCellClick or OnCellDoubleClick through reflection raises
        ' the form's CellClick or CellDoubleClick handlers for column 1 of the given row, with no
        ' real mouse involved.
        grid.GetType().GetMethod(If(twice, "OnCellDoubleClick", "OnCellClick"), BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(1, row)})
    End Sub
End Module

''' <summary>
''' Each test class instance signs in as admin before its tests, like ReportTests.
''' </summary>
Public Class ScheduleTests
    Public Sub New()
        AppHarness.SignInAdmin()
    End Sub

    <Fact>
    Public Sub ScheduleSavedWithItemsIsReloaded()
        Dim t As String = Tag()
        Dim loc As Long = NewLocation(t)
        Dim block As Long = Insert("DateBlock", "Name", "DB" & t, "Description", "")
        Dim line As Long = Insert("ScheduleLine", "Name", "SL" & t, "Description", "")
        ' The kit has a load ticket quantity of 2. Its made assembly is linked once and its bought
        ' assembly twice.
        Dim kit As Long = NewKit(t, 2)
        Dim made As Long = NewAssembly(t & "m", True)
        Dim bought As Long = NewAssembly(t & "b", False)
        Insert("MasterKitAssemblyLink", "MasterKitID", kit, "AssemblyID", made, "Qty", 1)
        Insert("MasterKitAssemblyLink", "MasterKitID", kit, "AssemblyID", bought, "Qty", 2)

        AppHarness.UI(Sub() AppHarness.Mdi.optScheduleEntryEdit.PerformClick())
        Dim f As ScheduleEntryEdit = AppHarness.Child(Of ScheduleEntryEdit)()
        ' btnNew clears the form first, so Save inserts a new schedule rather than updating
        ' whichever one was loaded.
        AppHarness.UI(Sub()
                          f.btnNew.PerformClick()
                          f.dtSchedDate.Value = New Date(2031, 3, 4)
                          Pick(f.cmbLocation, loc)
                          Pick(f.cmbScheduleLine, line)
                          Pick(f.cmbDateBlock, block)
                          f.txtStatus.Text = "Open"
                          f.txtName.Text = "Sched" & t
                          f.btnSave.PerformClick()
                      End Sub)
        ' The schedule is found by its unique tagged name, because the form's new ID is not read
        ' from the screen here.
        Dim id As Long = CLng(AppHarness.Scalar("SELECT ID FROM Schedule WHERE Name=@p0", "Sched" & t))
        Assert.Equal(block, CLng(AppHarness.Scalar("SELECT DateBlockID FROM Schedule WHERE ID=@p0", id)))

        ' An item on a day not yet known adds the day; the kit's assemblies get their make or buy.
        AppHarness.UI(Sub()
                          Pick(f.cmbMasterKit, kit)
                          f.cmbScheduleDay.Text = "Day" & t
                          f.txtQuantity.Text = "5"
                          f.btnSaveScheduleItem.PerformClick()
                      End Sub)
        Assert.Empty(AppHarness.TakeMessages())
        Dim dayID As Long = CLng(AppHarness.Scalar("SELECT ID FROM ScheduleDay WHERE Name=@p0", "Day" & t))
        Assert.Equal(5L, CLng(AppHarness.Scalar("SELECT Quantity FROM ScheduleItem WHERE ScheduleID=@p0 AND ScheduleDayID=@p1 AND MasterKitID=@p2", id, dayID, kit)))
        ' Make comes from each assembly's MakeByDefault: true for the made assembly, false for the
        ' bought one.
        Assert.True(CBool(AppHarness.Scalar("SELECT Make FROM ScheduleItemAssembly WHERE ScheduleID=@p0 AND AssemblyID=@p1", id, made)))
        Assert.False(CBool(AppHarness.Scalar("SELECT Make FROM ScheduleItemAssembly WHERE ScheduleID=@p0 AND AssemblyID=@p1", id, bought)))

        ' Reloaded from the list, as a user picks it again.
        AppHarness.UI(Sub()
                          ' Pressing btnNew before picking the schedule from cmbItem makes the
                          ' fields below come from the reload, not from what was just typed.
                          f.btnNew.PerformClick()
                          Pick(f.cmbItem, id)
                      End Sub)
        AppHarness.UI(Sub()
                          Assert.Equal(id.ToString, f.txtID.Text)
                          Assert.Equal(New Date(2031, 3, 4), f.dtSchedDate.Value.Date)
                          Assert.Equal("Loc" & t, f.cmbLocation.Text)
                          Assert.Equal("SL" & t, f.cmbScheduleLine.Text)
                          Assert.Equal("DB" & t, f.cmbDateBlock.Text)
                          ' The grid holds one item. Column 2 holds the kit name and column 4 the
                          ' day name.
                          Assert.Equal(1, f.dgScheduleItem.Rows.Count)
                          Assert.Equal("Kit" & t, f.dgScheduleItem.Rows(0).Cells(2).Value)
                          Assert.Equal("Day" & t, f.dgScheduleItem.Rows(0).Cells(4).Value)
                          ' Clicking the item row fills dgAssembly with that item's two
                          ' assemblies.
                          Click(f.dgScheduleItem, 0)
                          Assert.Equal(2, f.dgAssembly.Rows.Count)
                          ' Ticking Make on the bought assembly, as the mouse does, makes it.
                          Dim row As DataGridViewRow = f.dgAssembly.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(1).Value) = "Asm" & t & "b")
                          ' Setting the current cell, starting an edit and giving the checkbox
                          ' cell its new value before raising CellContentClick on column 3 walks
                          ' through the steps a mouse click on the Make box takes.
                          f.dgAssembly.CurrentCell = row.Cells(3)
                          f.dgAssembly.BeginEdit(False)
                          CType(row.Cells(3), IDataGridViewEditingCell).EditingCellFormattedValue = True
                          f.dgAssembly.GetType().GetMethod("OnCellContentClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.dgAssembly, {New DataGridViewCellEventArgs(3, row.Index)})
                          ' The form is disposed inside the same UI call, before the database is
                          ' read on the test thread.
                          f.Dispose()
                      End Sub)
        ' The content-click handler has already written Make for the bought assembly, because
        ' nothing else saved after the tick.
        Assert.True(CBool(AppHarness.Scalar("SELECT Make FROM ScheduleItemAssembly WHERE ScheduleID=@p0 AND AssemblyID=@p1", id, bought)))
    End Sub

    <Fact>
    Public Sub ScheduleViewAloneOpensTheScheduleReadOnly()
        AppHarness.UI(Sub() AppHarness.Mdi.optScheduleEntryEdit.PerformClick())
        Dim f As ScheduleEntryEdit = AppHarness.Child(Of ScheduleEntryEdit)()
        AppHarness.UI(Sub()
                          ' The predicate grants only the "Schedule View" permission, and the
                          ' three buttons checked next must then be disabled.
                          f.UpdatePerPermissions(Function(p) p = "Schedule View")
                          Assert.False(f.btnSave.Enabled)
                          Assert.False(f.btnSaveScheduleItem.Enabled)
                          Assert.False(f.btnDelete.Enabled)
                          f.Dispose()
                      End Sub)
    End Sub

    ''' <summary>A one-page PDF of its own size, to find the kit document's pages by.</summary>
    Private Shared Function KitDocument() As Byte()
        Using doc As New PdfDocument(), ms As New MemoryStream()
            Dim page As PdfPage = doc.AddPage()
            page.Width = PdfSharp.Drawing.XUnit.FromPoint(200)
            page.Height = PdfSharp.Drawing.XUnit.FromPoint(300)
            ' Passing False keeps the MemoryStream open after saving, so ToArray can still read
            ' it.
            doc.Save(ms, False)
            Return ms.ToArray()
        End Using
    End Function

    Private Shared Function PageText(page As PdfPage) As String
        Dim text As New Text.StringBuilder
        ' collect walks the page's content objects recursively, descending into operator operands
        ' and nested sequences. It appends each string literal on its own line, so the tagged kit
        ' name can be found by Contains.
        Dim collect As Action(Of CSequence) = Sub(seq)
                                                  For Each item As CObject In seq
                                                      If TypeOf item Is CString Then text.Append(CType(item, CString).Value).Append(vbLf)
                                                      If TypeOf item Is COperator Then collect(CType(item, COperator).Operands)
                                                      If TypeOf item Is CSequence Then collect(CType(item, CSequence))
                                                  Next
                                              End Sub
        ' ContentReader parses the page's content stream into the CSequence that collect walks.
        collect(ContentReader.ReadContent(page))
        Return text.ToString
    End Function

    <Fact>
    Public Sub LoadSheetsSplitTicketsAndMergeTheKitDocument()
        Dim t As String = Tag()
        Dim loc As Long = NewLocation(t)
        Dim sched As Long = NewSchedule(t, loc, Now.Date)
        ' Kit A holds 2 a ticket: 5 make 2+2+1. Kit B's 0 means 9999 a ticket: 3 make one ticket.
        Dim kitA As Long = NewKit("A" & t, 2, KitDocument())
        Dim kitB As Long = NewKit("B" & t, 0)
        Insert("ScheduleItem", "ScheduleID", sched, "ScheduleDayID", 0, "MasterKitID", kitA, "Quantity", 5)
        Insert("ScheduleItem", "ScheduleID", sched, "ScheduleDayID", 0, "MasterKitID", kitB, "Quantity", 3)
        ' A schedule on the same day with no items gives no ticket.
        NewSchedule("E" & t, loc, Now.Date)

        AppHarness.UI(Sub() AppHarness.Mdi.optScheduleNavigator.PerformClick())
        Dim nav As ScheduleNavigator = AppHarness.Child(Of ScheduleNavigator)()
        AppHarness.UI(Sub()
                          Pick(nav.cmbLocation, loc)
                          nav.btnLoadSheets.PerformClick()
                      End Sub)
        Assert.Empty(AppHarness.TakeMessages())

        Dim tickets As New List(Of String)
        Using cn As New SqlClient.SqlConnection(AppHarness.ConnectionString)
            cn.Open()
            ' Ordering by ID reads the tickets in the order they were written.
            Dim cmd As New SqlClient.SqlCommand("SELECT MasterKitID,LoadTicketQty FROM tmpLoadSheetReport WHERE UserName=@UserName ORDER BY ID", cn)
            cmd.Parameters.AddWithValue("@UserName", AppHarness.UI(Function() AppHarness.Mdi.CURRENTUSER))
            Using dr = cmd.ExecuteReader()
                While dr.Read()
                    ' Each ticket becomes its kit letter followed by the ticket's quantity, for
                    ' example "A2".
                    tickets.Add(If(CLng(dr(0)) = kitA, "A", "B") & dr(1))
                End While
            End Using
        End Using
        ' Kit A's 5 split into 2, 2 and 1, and kit B's 3 fit on one ticket. The empty schedule
        ' adds nothing.
        Assert.Equal({"A2", "A2", "A1", "B3"}, tickets)

        ' Each ticket's load sheet, then the kit document after each ticket of kit A.
        Dim pages As New List(Of String)
        ' The newest LoadSheet-*.pdf in the temp LS folder, by last write time, is taken as the
        ' file this run made.
        Dim sheet As FileInfo = New DirectoryInfo(Path.GetTempPath & "LS\").GetFiles("LoadSheet-*.pdf").OrderBy(Function(f) f.LastWriteTimeUtc).Last()
        Using pdf = PdfReader.Open(sheet.FullName, PdfDocumentOpenMode.ReadOnly)
            For Each page As PdfPage In pdf.Pages
                If page.Width.Point = 200 Then
                    pages.Add("doc")
                Else
                    Dim text As String = PageText(page)
                    ' A page that names neither kit is marked "?", which fails the order check
                    ' below.
                    pages.Add(If(text.Contains("KitA" & t), "A", If(text.Contains("KitB" & t), "B", "?")))
                End If
            Next
        End Using
        ' Each kit A ticket page is followed by the one-page kit document, and kit B's ticket has
        ' none, because kit B was saved without a document.
        Assert.Equal({"A", "doc", "A", "doc", "A", "doc", "B"}, pages)
        AppHarness.UI(Sub()
                          ' The viewer's title shows that the merged file opened in the default
                          ' PdfViewer form.
                          Assert.Equal("Load Sheets", Global.AlvaVia.My.MyProject.Forms.PdfViewer.Text)
                          nav.Dispose()
                      End Sub)
    End Sub

    <Fact>
    Public Sub CostRollUpGivesTheSumsByHand()
        Dim t As String = Tag()
        Dim loc As Long = NewLocation(t, 10)
        Dim rm As Long = Insert("RawMaterial", "Name", "RM" & t, "Description", "", "Grade", "", "Length", 1, "Width", 1, "Thickness", 1, "UOM", "EA", "InActive", False)
        ' The raw material costs 4 at this location with a Yeild of 0.8.
        Insert("RawMaterialCost", "RawMaterialID", rm, "LocationID", loc, "Yeild", 0.8, "StandardCost", 4)
        Dim op As Long = Insert("Operation", "Name", "Op" & t, "Description", "", "InActive", False)
        Insert("OperationCost", "OperationID", op, "LocationID", loc, "StandardCost", 30)
        Dim comp As Long = NewComponent(t, rm, 2)
        ' The link quantity of 12 is minutes of the operation, so labor is 12 / 60 × 30 = 6.
        Insert("ComponentOperationLink", "ComponentID", comp, "OperationID", op, "Qty", 12)
        Dim asm As Long = NewAssembly(t, True)
        Insert("AssemblyComponentLink", "AssemblyID", asm, "ComponentID", comp, "Qty", 3)

        AppHarness.UI(Sub() AppHarness.Mdi.optAdmin_CostRollUp.PerformClick())
        Dim f As CostRollup = AppHarness.Child(Of CostRollup)()
        ' One roll up fills the raw material, operation, component and assembly cost rows checked
        ' below.
        AppHarness.UI(Sub() f.btnRollUp.PerformClick())
        Assert.Empty(AppHarness.TakeMessages())

        ' cost reads one column of a cost table for an ID at this test's location.
        Dim cost = Function(table As String, key As String, id As Long, col As String) CDbl(AppHarness.Scalar("SELECT " & col & " FROM " & table & " WHERE " & key & "=@p0 AND LocationID=@p1", id, loc))
        ' 10% overhead on the raw material (4) and on the operation (30 an hour).
        Assert.Equal(0.4, cost("RawMaterialCost", "RawMaterialID", rm, "OHCost"), 6)
        ' The total is the standard cost of 4 plus its 0.4 overhead.
        Assert.Equal(4.4, cost("RawMaterialCost", "RawMaterialID", rm, "TotalCost"), 6)
        Assert.Equal(33.0, cost("OperationCost", "OperationID", op, "TotalCost"), 6)
        ' The component takes 2 / 0.8 yield = 2.5 of raw material and 12 minutes of the operation.
        Assert.Equal(10.0, cost("ComponentCost", "ComponentID", comp, "MaterialCost"), 6)
        ' Overhead is 10% of each cost: 10 gives 1.0, and the labor of 6 gives 0.6. The total is
        ' 10 + 1 + 6 + 0.6 = 17.6.
        Assert.Equal(1.0, cost("ComponentCost", "ComponentID", comp, "MaterialOHCost"), 6)
        Assert.Equal(6.0, cost("ComponentCost", "ComponentID", comp, "LaborCost"), 6)
        Assert.Equal(0.6, cost("ComponentCost", "ComponentID", comp, "LaborOHCost"), 6)
        Assert.Equal(17.6, cost("ComponentCost", "ComponentID", comp, "TotalCost"), 6)
        ' The assembly holds 3 components.
        Assert.Equal(30.0, cost("AssemblyCost", "AssemblyID", asm, "MaterialCost"), 6)
        ' Each assembly cost is 3 times the component cost: 3 × 10, 3 × 1, 3 × 6, 3 × 0.6, which
        ' sum to 52.8.
        Assert.Equal(3.0, cost("AssemblyCost", "AssemblyID", asm, "MaterialOHCost"), 6)
        Assert.Equal(18.0, cost("AssemblyCost", "AssemblyID", asm, "LaborCost"), 6)
        Assert.Equal(1.8, cost("AssemblyCost", "AssemblyID", asm, "LaborOHCost"), 6)
        Assert.Equal(52.8, cost("AssemblyCost", "AssemblyID", asm, "TotalCost"), 6)
        ' The grid row named for the assembly shows the 52.8 total in column 6.
        AppHarness.UI(Sub() Assert.Contains(f.dgCost.Rows.Cast(Of DataGridViewRow), Function(r) Convert.ToString(r.Cells(0).Value) = "Asm" & t AndAlso Math.Abs(CDbl(r.Cells(6).Value) - 52.8) < 0.000001))

        ' The old waste factor adds the waste, 2 x (1 + 0.2) = 2.4, instead of dividing by the yield.
        AppHarness.UI(Sub()
                          ' Finally restores the flag even if the roll up throws, so later tests
                          ' run with the new calculation.
                          AppHarness.Mdi.AlvaViaReportingSetup.UseNewWasteFactorCalculation = False
                          Try
                              f.btnRollUp.PerformClick()
                          Finally
                              AppHarness.Mdi.AlvaViaReportingSetup.UseNewWasteFactorCalculation = True
                          End Try
                      End Sub)
        ' 2.4 units at 4 give 9.6 for the component, and 3 × 9.6 gives 28.8 for the assembly.
        Assert.Equal(9.6, cost("ComponentCost", "ComponentID", comp, "MaterialCost"), 6)
        Assert.Equal(28.8, cost("AssemblyCost", "AssemblyID", asm, "MaterialCost"), 6)
        AppHarness.UI(Sub() f.Dispose())
    End Sub

    <Fact>
    Public Sub NavigatorsListWhatWasSavedAndOpenIt()
        Dim t As String = Tag()
        Dim loc As Long = NewLocation(t)
        Dim sched As Long = NewSchedule(t, loc, Now.Date)
        Dim kit As Long = NewKit(t, 1)
        Dim asm As Long = NewAssembly(t, True)
        Insert("MasterKitAssemblyLink", "MasterKitID", kit, "AssemblyID", asm, "Qty", 1)
        ' The component gets raw material ID 0, and no RawMaterial row is inserted for it.
        Dim comp As Long = NewComponent(t, 0, 1)
        Insert("AssemblyComponentLink", "AssemblyID", asm, "ComponentID", comp, "Qty", 4)

        AppHarness.UI(Sub() AppHarness.Mdi.optScheduleNavigator.PerformClick())
        Dim nav As ScheduleNavigator = AppHarness.Child(Of ScheduleNavigator)()
        AppHarness.UI(Sub()
                          Pick(nav.cmbLocation, loc)
                          ' The new location has exactly one schedule. Its name sits in column 5.
                          nav.btnSearch.PerformClick()
                          Assert.Equal(1, nav.dgSchedule.Rows.Count)
                          Assert.Equal("Sched" & t, nav.dgSchedule.Rows(0).Cells(5).Value)
                          ' Double-clicking the schedule row opens the default ScheduleEntryEdit
                          ' form loaded with that schedule's ID.
                          Click(nav.dgSchedule, 0, twice:=True)
                          Assert.Equal(sched.ToString, Global.AlvaVia.My.MyProject.Forms.ScheduleEntryEdit.txtID.Text)
                          Global.AlvaVia.My.MyProject.Forms.ScheduleEntryEdit.Dispose()
                          nav.Dispose()
                      End Sub)

        AppHarness.UI(Sub() AppHarness.Mdi.optPartNavigator.PerformClick())
        Dim parts As KitNavigator = AppHarness.Child(Of KitNavigator)()
        AppHarness.UI(Sub()
                          parts.txtSearch.Text = "Kit" & t
                          ' Searching by the tagged kit name returns only this test's kit.
                          parts.btnSearch.PerformClick()
                          Assert.Equal(1, parts.dgMasterKit.Rows.Count)
                          ' Clicking the kit fills its assemblies, and clicking the assembly fills
                          ' its components. Column 3 shows the link quantity of 4.
                          Click(parts.dgMasterKit, 0)
                          Assert.Equal("Asm" & t, parts.dgAssembly.Rows(0).Cells(1).Value)
                          Click(parts.dgAssembly, 0)
                          Assert.Equal("Comp" & t, parts.dgComponent.Rows(0).Cells(1).Value)
                          Assert.Equal(4.0, CDbl(parts.dgComponent.Rows(0).Cells(3).Value))
                          ' Double-clicking the assembly opens the default AssemblyEntryEdit form
                          ' on that assembly.
                          Click(parts.dgAssembly, 0, twice:=True)
                          Assert.Equal(asm.ToString, Global.AlvaVia.My.MyProject.Forms.AssemblyEntryEdit.txtID.Text)
                          Global.AlvaVia.My.MyProject.Forms.AssemblyEntryEdit.Dispose()
                          parts.Dispose()
                      End Sub)
    End Sub
End Class
