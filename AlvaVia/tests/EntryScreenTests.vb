' The entry/edit screens MDI opens, driven from the program's menu against the SQL Server
' stand-in: each saves and reloads its record (and its grids), and its delete is refused while the
' record is in use.
Imports System.IO
Imports System.Reflection
Imports AlvaVia

''' <summary>
''' Each test creates its own rows with names built from Tag(), drives one screen on the program's
''' UI thread through AppHarness, and checks the results with direct queries.
''' </summary>
Public Class EntryScreenTests

    ''' <summary>
    ''' Signs in as admin if needed, clicks the menu item on the UI thread and returns the newest
    ''' MDI child of type T, which is the screen just opened. Last throws if the click opened none.
    ''' </summary>
    Private Function Open(Of T As Form)(menuItem As Func(Of MDI, ToolStripMenuItem)) As T
        AppHarness.SignInAdmin()
        Return AppHarness.UI(Function()
                                 menuItem(AppHarness.Mdi).PerformClick()
                                 Return AppHarness.Mdi.MdiChildren.OfType(Of T)().Last()
                             End Function)
    End Function

    Private Function Count(table As String, where As String, id As Long) As Integer
        Return CInt(AppHarness.Scalar("SELECT COUNT(*) FROM " & table & " WHERE " & where & "=@p0", id))
    End Function

    ''' <summary>Answers Yes to the delete prompt and returns the messages shown after it.</summary>
    Private Function ConfirmDelete(btnDelete As Button) As List(Of String)
        ' Earlier messages are discarded first, so the returned list holds only the delete
        ' prompt's text and any message box the delete shows. The queued Yes is consumed by the
        ' harness's dialog timer while the modal prompt runs inside PerformClick.
        AppHarness.TakeMessages()
        AppHarness.Answer(True)
        AppHarness.UI(Sub() btnDelete.PerformClick())
        Return AppHarness.TakeMessages()
    End Function

    <Fact>
    Public Sub RawMaterialSavesWithCostsAndVendorPrices()
        ' Setup rows are inserted directly: a UOM the screen can pick by name, a location, and an
        ' active vendor.
        Dim t As String = Tag()
        Insert("UOM", "Name", "UOM" & t, "Description", "")
        Dim loc As Long = NewLocation(t)
        Dim vendor As Long = Insert("Vendor", "Name", "Ven" & t, "Address1", "", "Address2", "", "City", "", "State", "", "Zip", "", "Phone", "", "Email", "", "InActive", False)
        Dim f = Open(Of RawMaterialEntryEdit)(Function(m) m.optRawMaterialEntryEdit)
        AppHarness.UI(Sub()
                          f.btnNew.PerformClick()
                          f.txtName.Text = "RM" & t
                          f.txtGrade.Text = "A36"
                          f.txtLength.Text = "96.5"
                          ' The UOM is chosen by its displayed name; the row stores that name
                          ' rather than an ID, as the check after the save shows.
                          f.cmbUOM.SelectedItem = f.cmbUOM.Items.Cast(Of ListItem)().First(Function(i) i.Name = "UOM" & t)
                          ' The record is saved before its cost and vendor price are added, and
                          ' all of it happens within one UI call.
                          f.btnSave.PerformClick()
                          Pick(f.cmbLocation, loc)
                          f.txtStandardCost.Text = "2.5"
                          f.txtYeild.Text = "0.8"
                          f.btnCostSave.PerformClick()
                          f.TabControl1.SelectedTab = f.TabPage2
                          Pick(f.cmbLocationVendor, loc)
                          Pick(f.cmbVendor, vendor)
                          f.txtVendorPrice.Text = "3.25"
                          f.chkVendorPreferred.Checked = True
                          f.btnSaveVendor.PerformClick()
                      End Sub)
        ' No message box or prompt may appear during the whole sequence.
        Assert.Empty(AppHarness.TakeMessages())
        Dim id As Long = CLng(AppHarness.Scalar("SELECT ID FROM RawMaterial WHERE Name=@p0", "RM" & t))
        Assert.Equal("UOM" & t, AppHarness.Scalar("SELECT UOM FROM RawMaterial WHERE ID=@p0", id))

        AppHarness.UI(Sub()
                          f.btnNew.PerformClick()
                          ' New must also clear the UOM choice.
                          Assert.Equal(-1, f.cmbUOM.SelectedIndex)
                          Pick(f.cmbItem, id)
                          Assert.Equal("A36", f.txtGrade.Text)
                          ' Number fields are compared as numbers, so the check holds however the
                          ' screen formats them.
                          Assert.Equal(96.5, CDbl(f.txtLength.Text))
                          Assert.Equal("UOM" & t, f.cmbUOM.Text)
                          Assert.Equal(1, f.dgCost.Rows.Count)
                          ' Cells 3 and 4 of the cost grid hold the standard cost and yield saved
                          ' earlier; cells 4 to 6 of the vendor grid hold the vendor name, the
                          ' price and the preferred flag.
                          Assert.Equal(2.5, CDbl(f.dgCost.Rows(0).Cells(3).Value))
                          Assert.Equal(0.8, CDbl(f.dgCost.Rows(0).Cells(4).Value))
                          Assert.Equal(1, f.dgVendor.Rows.Count)
                          Assert.Equal("Ven" & t, f.dgVendor.Rows(0).Cells(4).Value)
                          Assert.Equal(3.25, CDbl(f.dgVendor.Rows(0).Cells(5).Value))
                          Assert.True(CBool(f.dgVendor.Rows(0).Cells(6).Value))
                      End Sub)

        ' A component made from this raw material must block its delete. Once the Component rows
        ' are removed, the delete goes through and takes the vendor links with it.
        NewComponent(t, id, 1)
        Assert.Contains(ConfirmDelete(f.btnDelete), Function(m) m.Contains("cannot be deleted"))
        Assert.Equal(1, Count("RawMaterial", "ID", id))
        AppHarness.Execute("DELETE FROM Component WHERE RawMaterialID=@p0", id)
        ConfirmDelete(f.btnDelete)
        Assert.Equal(0, Count("RawMaterial", "ID", id))
        Assert.Equal(0, Count("RawMaterialVendorLink", "RawMaterialID", id))
        ' Each test disposes its screen, since every test shares the one running program.
        AppHarness.UI(Sub() f.Dispose())
    End Sub

    <Fact>
    Public Sub VendorSavesReloadsAndDeletes()
        Dim t As String = Tag()
        Dim f = Open(Of VendorEntryEdit)(Function(m) m.optVendorEntryEdit)
        AppHarness.UI(Sub()
                          f.btnNew.PerformClick()
                          f.txtName.Text = "Ven" & t
                          f.txtCity.Text = "Springfield"
                          f.txtEmail.Text = "sales@example.com"
                          ' InActive is set to True so the reload shows that the flag round-trips
                          ' rather than showing its default.
                          f.chkInActive.Checked = True
                          f.btnSave.PerformClick()
                      End Sub)
        Assert.Empty(AppHarness.TakeMessages())
        Dim id As Long = CLng(AppHarness.Scalar("SELECT ID FROM Vendor WHERE Name=@p0", "Ven" & t))
        AppHarness.UI(Sub()
                          f.btnNew.PerformClick()
                          Pick(f.cmbItem, id)
                          Assert.Equal("Springfield", f.txtCity.Text)
                          Assert.Equal("sales@example.com", f.txtEmail.Text)
                          Assert.True(f.chkInActive.Checked)
                      End Sub)
        ' No other row uses this vendor, so a single confirmed delete removes it.
        ConfirmDelete(f.btnDelete)
        Assert.Equal(0, Count("Vendor", "ID", id))
        AppHarness.UI(Sub() f.Dispose())
    End Sub

    <Fact>
    Public Sub UOMSavesReloadsAndDeletes()
        Dim t As String = Tag()
        Dim f = Open(Of UOMEntryEdit)(Function(m) m.optUOMEntryEdit)
        AppHarness.UI(Sub()
                          f.btnNew.PerformClick()
                          f.txtName.Text = "EA" & t
                          f.txtDescription.Text = "each"
                          f.btnSave.PerformClick()
                      End Sub)
        Assert.Empty(AppHarness.TakeMessages())
        Dim id As Long = CLng(AppHarness.Scalar("SELECT ID FROM UOM WHERE Name=@p0", "EA" & t))
        AppHarness.UI(Sub()
                          f.btnNew.PerformClick()
                          Pick(f.cmbItem, id)
                          Assert.Equal("each", f.txtDescription.Text)
                      End Sub)
        ConfirmDelete(f.btnDelete)
        Assert.Equal(0, Count("UOM", "ID", id))
        AppHarness.UI(Sub() f.Dispose())
    End Sub

    <Fact>
    Public Sub LocationSavesAndIsKeptWhileScheduled()
        Dim t As String = Tag()
        Dim f = Open(Of LocationEntryEdit)(Function(m) m.optLocationEntryEdit)
        AppHarness.UI(Sub()
                          f.btnNew.PerformClick()
                          f.txtName.Text = "Plant" & t
                          f.txtState.Text = "OH"
                          ' The overhead percent is checked twice: in the database, and on the
                          ' form after a reload.
                          f.txtRawMaterialOHPercent.Text = "12.5"
                          f.btnSave.PerformClick()
                      End Sub)
        Assert.Empty(AppHarness.TakeMessages())
        Dim id As Long = CLng(AppHarness.Scalar("SELECT ID FROM Location WHERE Name=@p0", "Plant" & t))
        Assert.Equal(12.5, CDbl(AppHarness.Scalar("SELECT RawMaterialOHPercent FROM Location WHERE ID=@p0", id)))
        AppHarness.UI(Sub()
                          f.btnNew.PerformClick()
                          Pick(f.cmbItem, id)
                          Assert.Equal("OH", f.txtState.Text)
                          Assert.Equal(12.5, CDbl(f.txtRawMaterialOHPercent.Text))
                      End Sub)

        ' A schedule at this location blocks its delete until the Schedule rows are removed.
        NewSchedule(t, id, Today)
        Assert.Contains(ConfirmDelete(f.btnDelete), Function(m) m.Contains("cannot be deleted"))
        Assert.Equal(1, Count("Location", "ID", id))
        AppHarness.Execute("DELETE FROM Schedule WHERE LocationID=@p0", id)
        ConfirmDelete(f.btnDelete)
        Assert.Equal(0, Count("Location", "ID", id))
        AppHarness.UI(Sub() f.Dispose())
    End Sub

    <Fact>
    Public Sub OperationSavesItsCostAndIsKeptWhileUsed()
        Dim t As String = Tag()
        Dim loc As Long = NewLocation(t)
        Dim f = Open(Of OperationEntryEdit)(Function(m) m.optOperationEntryEdit)
        AppHarness.UI(Sub()
                          f.btnNew.PerformClick()
                          f.txtName.Text = "Cut" & t
                          f.txtDescription.Text = "saw cut"
                          f.btnSave.PerformClick()
                          Pick(f.cmbLocation, loc)
                          f.txtStandardCost.Text = "30"
                          f.btnCostSave.PerformClick()
                      End Sub)
        Assert.Empty(AppHarness.TakeMessages())
        Dim id As Long = CLng(AppHarness.Scalar("SELECT ID FROM Operation WHERE Name=@p0", "Cut" & t))
        ' The cost lands in OperationCost, keyed by both operation and location.
        Assert.Equal(30.0, CDbl(AppHarness.Scalar("SELECT StandardCost FROM OperationCost WHERE OperationID=@p0 AND LocationID=@p1", id, loc)))

        ' A changed cost is logged with its old and new value.
        AppHarness.UI(Sub()
                          f.btnNew.PerformClick()
                          Pick(f.cmbItem, id)
                          Assert.Equal("saw cut", f.txtDescription.Text)
                          Assert.Equal(1, f.dgCost.Rows.Count)
                          ' Setting Selected does not raise CellClick, so the grid's protected
                          ' OnCellClick is invoked for row 0, column 2. The screen's click
                          ' handling puts that cost row back into the edit fields, and the checks
                          ' below expect that same row to change to 32.
                          f.dgCost.Rows(0).Cells(2).Selected = True
                          GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.dgCost, {New DataGridViewCellEventArgs(2, 0)})
                          f.txtStandardCost.Text = "32"
                          f.btnCostSave.PerformClick()
                      End Sub)
        Dim costId As Long = CLng(AppHarness.Scalar("SELECT ID FROM OperationCost WHERE OperationID=@p0", id))
        Assert.Equal(32.0, CDbl(AppHarness.Scalar("SELECT StandardCost FROM OperationCost WHERE ID=@p0", costId)))
        ' LIKE '32%' accepts the new value whether it was logged as 32 or with decimals.
        Assert.Equal(1, CInt(AppHarness.Scalar("SELECT COUNT(*) FROM EditLog WHERE Item='Operation Cost' AND ItemID=@p0 AND NewValue LIKE '32%'", costId)))

        ' Any link row naming this operation is enough to block its delete; component 0 is just
        ' the value inserted.
        Insert("ComponentOperationLink", "ComponentID", 0, "OperationID", id, "Qty", 5)
        Assert.Contains(ConfirmDelete(f.btnDelete), Function(m) m.Contains("cannot be deleted"))
        Assert.Equal(1, Count("Operation", "ID", id))
        AppHarness.Execute("DELETE FROM ComponentOperationLink WHERE OperationID=@p0", id)
        ConfirmDelete(f.btnDelete)
        Assert.Equal(0, Count("Operation", "ID", id))
        AppHarness.UI(Sub() f.Dispose())
    End Sub

    <Fact>
    Public Sub ComponentSavesWithOperationsAndShowsItsCosts()
        Dim t As String = Tag()
        Dim type As Long = Insert("ComponentType", "Name", "CT" & t, "Description", "")
        ' The type, raw material and operation are inserted directly, so the screen only has to
        ' pick them.
        Dim rm As Long = Insert("RawMaterial", "Name", "RM" & t, "Description", "", "Grade", "", "Length", 0, "Width", 0, "Thickness", 0, "UOM", "", "InActive", False)
        Dim op As Long = Insert("Operation", "Name", "Op" & t, "Description", "", "InActive", False)
        Dim loc As Long = NewLocation(t)
        Dim f = Open(Of ComponentEntryEdit)(Function(m) m.optComponentEntryEdit)
        AppHarness.UI(Sub()
                          f.btnNew.PerformClick()
                          f.txtName.Text = "Comp" & t
                          Pick(f.cmbType, type)
                          Pick(f.cmbRawMaterial, rm)
                          f.txtQty.Text = "2"
                          f.txtWidth.Text = "4.5"
                          f.txtRouterProgramCode.Text = "R-" & t
                          f.txtInstructions.Text = "deburr"
                          f.btnSave.PerformClick()
                          Pick(f.cmbOperation, op)
                          f.txtOperationQty.Text = "12.5"
                          f.btnSaveOperation.PerformClick()
                      End Sub)
        Assert.Empty(AppHarness.TakeMessages())
        Dim id As Long = CLng(AppHarness.Scalar("SELECT ID FROM Component WHERE Name=@p0", "Comp" & t))
        Assert.Equal(type, CLng(AppHarness.Scalar("SELECT TypeID FROM Component WHERE ID=@p0", id)))
        ' The operation quantity must keep its fraction.
        Assert.Equal(12.5, CDbl(AppHarness.Scalar("SELECT Qty FROM ComponentOperationLink WHERE ComponentID=@p0 AND OperationID=@p1", id, op)))
        ' The cost row is written directly. Its TotalCost of 5.3 equals 1.5 + 0.5 + 3 + 0.3, and
        ' cell 7 of the cost grid is expected to show it.
        Insert("ComponentCost", "ComponentID", id, "LocationID", loc, "LaborCost", 1.5, "LaborOHCost", 0.5, "MaterialCost", 3, "MaterialOHCost", 0.3, "TotalCost", 5.3)

        AppHarness.UI(Sub()
                          f.btnNew.PerformClick()
                          Pick(f.cmbItem, id)
                          Assert.Equal("CT" & t, f.cmbType.Text)
                          Assert.Equal("RM" & t, f.cmbRawMaterial.Text)
                          Assert.Equal(4.5, CDbl(f.txtWidth.Text))
                          Assert.Equal("R-" & t, f.txtRouterProgramCode.Text)
                          Assert.Equal("deburr", f.txtInstructions.Text)
                          ' Single makes each grid check also require exactly one row.
                          Assert.Equal("Op" & t, f.dgOperation.Rows.Cast(Of DataGridViewRow)().Single().Cells(2).Value)
                          Assert.Equal(5.3, CDbl(f.dgCost.Rows.Cast(Of DataGridViewRow)().Single().Cells(7).Value))
                      End Sub)

        ' An assembly using the component blocks its delete. Once the link is removed, the delete
        ' also takes the component's operation links.
        Dim asm As Long = NewAssembly(t, True)
        Insert("AssemblyComponentLink", "AssemblyID", asm, "ComponentID", id, "Qty", 1)
        Assert.Contains(ConfirmDelete(f.btnDelete), Function(m) m.Contains("cannot be deleted"))
        Assert.Equal(1, Count("Component", "ID", id))
        AppHarness.Execute("DELETE FROM AssemblyComponentLink WHERE ComponentID=@p0", id)
        ConfirmDelete(f.btnDelete)
        Assert.Equal(0, Count("Component", "ID", id))
        Assert.Equal(0, Count("ComponentOperationLink", "ComponentID", id))
        AppHarness.UI(Sub() f.Dispose())
    End Sub

    <Fact>
    Public Sub MasterKitSavesItsAssembliesAndDocument()
        Dim t As String = Tag()
        Dim kitType As Long = Insert("KitType", "Name", "KT" & t, "Description", "")
        Dim asm As Long = NewAssembly(t, True)
        ' The document is a small temp file whose bytes are kept so they can be compared with what
        ' the database stores.
        Dim docFile As String = Path.Combine(Path.GetTempPath(), "kit" & t & ".pdf")
        Dim doc As Byte() = Text.Encoding.ASCII.GetBytes("%PDF-1.4 kit " & t)
        File.WriteAllBytes(docFile, doc)
        Dim f = Open(Of MasterKitEntryEdit)(Function(m) m.optMasterKitEntryEdit)
        AppHarness.UI(Sub()
                          f.btnNew.PerformClick()
                          f.txtName.Text = "Kit" & t
                          Pick(f.cmbKitType, kitType)
                          f.txtLoadTicketQty.Text = "5"
                          f.txtNotes.Text = "two per pallet"
                          ' What btnAttachDoc does once its file dialog returns the file.
                          GetType(MasterKitEntryEdit).GetMethod("_AttachDocument", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {docFile})
                          f.btnSave.PerformClick()
                          Pick(f.cmbAssembly, asm)
                          f.txtAssemblyQty.Text = "2"
                          f.btnSaveAssembly.PerformClick()
                      End Sub)
        Assert.Empty(AppHarness.TakeMessages())
        Dim id As Long = CLng(AppHarness.Scalar("SELECT ID FROM MasterKit WHERE Name=@p0", "Kit" & t))
        ' The stored bytes must equal the file's, and DocName keeps only the file name, not the
        ' temp folder.
        Assert.Equal(doc, CType(AppHarness.Scalar("SELECT DocData FROM MasterKit WHERE ID=@p0", id), Byte()))
        Assert.Equal("kit" & t & ".pdf", AppHarness.Scalar("SELECT DocName FROM MasterKit WHERE ID=@p0", id))
        Assert.Equal(5, CInt(AppHarness.Scalar("SELECT LoadTicketQty FROM MasterKit WHERE ID=@p0", id)))
        Assert.Equal(2.0, CDbl(AppHarness.Scalar("SELECT Qty FROM MasterKitAssemblyLink WHERE MasterKitID=@p0 AND AssemblyID=@p1", id, asm)))

        AppHarness.UI(Sub()
                          f.btnNew.PerformClick()
                          Pick(f.cmbItem, id)
                          Assert.Equal("KT" & t, f.cmbKitType.Text)
                          ' Compared as text, so the whole-number quantity must show as "5".
                          Assert.Equal("5", f.txtLoadTicketQty.Text)
                          Assert.Equal("kit" & t & ".pdf", f.txtDocName.Text)
                          Assert.Equal("Asm" & t, f.dgAssembly.Rows.Cast(Of DataGridViewRow)().Single().Cells(2).Value)
                      End Sub)

        ' A schedule item that orders this kit blocks its delete until the item is removed;
        ' deleting the kit then also removes its assembly links.
        Dim sched As Long = NewSchedule(t, NewLocation(t), Today)
        Insert("ScheduleItem", "ScheduleID", sched, "ScheduleDayID", 0, "MasterKitID", id, "Quantity", 1)
        Assert.Contains(ConfirmDelete(f.btnDelete), Function(m) m.Contains("cannot be deleted"))
        Assert.Equal(1, Count("MasterKit", "ID", id))
        AppHarness.Execute("DELETE FROM ScheduleItem WHERE MasterKitID=@p0", id)
        ConfirmDelete(f.btnDelete)
        Assert.Equal(0, Count("MasterKit", "ID", id))
        Assert.Equal(0, Count("MasterKitAssemblyLink", "MasterKitID", id))
        AppHarness.UI(Sub() f.Dispose())
        ' The temp file is removed only when every check above has passed.
        File.Delete(docFile)
    End Sub

    <Fact>
    Public Sub UserSavesAUsersRowThatSignsIn()
        Dim t As String = Tag()
        ' Permissions are ticked by their displayed text, so these names must match rows of
        ' Permission.
        Dim perms As String() = {"Vendor Entry/Edit", "UOM Entry/Edit"}
        Dim f = Open(Of UserEntryEdit)(Function(m) m.optUserEntryEdit)
        AppHarness.UI(Sub()
                          f.btnNew.PerformClick()
                          f.txtUserName.Text = "u" & t
                          f.txtPassword.Text = "pw" & t
                          f.txtFirstName.Text = "Pat"
                          f.txtAddress2.Text = "Suite 4"
                          f.txtUserType.Text = "User"
                          For i As Integer = 0 To f.clbPermissions.Items.Count - 1
                              f.clbPermissions.SetItemChecked(i, perms.Contains(f.clbPermissions.Items(i).ToString()))
                          Next
                          f.btnSave.PerformClick()
                      End Sub)
        Assert.Empty(AppHarness.TakeMessages())
        Dim id As Integer = CInt(AppHarness.Scalar("SELECT ID FROM Users WHERE UserName=@p0", "u" & t))
        Assert.Equal("Suite 4", AppHarness.Scalar("SELECT Address2 FROM Users WHERE ID=@p0", id))
        ' Exactly the two ticked permissions must be stored as UserPermission rows.
        Assert.Equal(2, Count("UserPermission", "UserID", id))

        ' Reloaded: the password shows decrypted and the permissions ticked; an edit is logged.
        AppHarness.UI(Sub()
                          f.btnNew.PerformClick()
                          Pick(f.cmbItem, id)
                          Assert.Equal("pw" & t, f.txtPassword.Text)
                          ' Both sides are sorted, so the check does not depend on the order of
                          ' the checklist.
                          Assert.Equal(perms.OrderBy(Function(p) p), f.clbPermissions.CheckedItems.Cast(Of Object)().Select(Function(i) i.ToString()).OrderBy(Function(p) p))
                          f.txtFirstName.Text = "Patricia"
                          f.btnSave.PerformClick()
                      End Sub)
        ' OldValue and NewValue are joined with a space, so "Pat Patricia" shows that the First
        ' Name entry holds both values.
        Assert.Equal("Pat Patricia", AppHarness.Scalar("SELECT OldValue + ' ' + NewValue FROM EditLog WHERE Item='User' AND ItemID=@p0 AND FieldName='First Name'", id))
        AppHarness.UI(Sub() f.Dispose())

        ' What was saved is what sign-in reads.
        Assert.True(AppHarness.SignIn("u" & t, "pw" & t))
        ' For the newly signed-in user, a granted permission must read True and a permission that
        ' was never ticked must read False.
        Assert.True(AppHarness.UI(Function() User.current.GeneratePermissionFunc()("UOM Entry/Edit") AndAlso Not User.current.GeneratePermissionFunc()("Raw Material Entry/Edit")))
        ' Admin is signed in again so the shared program does not stay signed in as this user.
        AppHarness.SignInAdmin()
    End Sub

End Class
