' The screens present at the start, driven from the program's menu against the SQL Server stand-in.
Public Class StartScreenTests

    ''' <summary>
    ''' One entry/edit job: open from the menu, New, Save (a row and the list), Save a changed
    ''' description (one EditLog row, for that field only), Delete refused while usageSql makes the
    ''' record used, then Delete once freeSql frees it.
    ''' </summary>
    Private Sub EntryEditJob(Of T As Form)(menuItem As Func(Of AlvaVia.MDI, ToolStripMenuItem), table As String, usageSql As String, freeSql As String)
        ' Signing in as admin lets the Delete steps below run; DeleteNeedsItsPermission shows that
        ' a user without the delete right gets a disabled button.
        AppHarness.SignInAdmin()
        ' The name is the table name plus eight hex digits of a new GUID, for example "KitType
        ' 1a2b3c4d", so the row can be found by Name below.
        Dim name As String = table & " " & Guid.NewGuid().ToString("N").Substring(0, 8)
        Dim f As T = AppHarness.UI(Function()
                                       menuItem(AppHarness.Mdi).PerformClick()
                                       Dim form As T = AppHarness.Mdi.MdiChildren.OfType(Of T)().Last()
                                       ' Controls are looked up by name through AppHarness.Ctl
                                       ' because T is only known to be a Form. Every screen passed
                                       ' to this job must therefore have btnNew, txtName,
                                       ' txtDescription, btnSave, cmbItem, txtID and btnDelete.
                                       AppHarness.Ctl(Of Button)(form, "btnNew").PerformClick()
                                       AppHarness.Ctl(Of TextBox)(form, "txtName").Text = name
                                       AppHarness.Ctl(Of TextBox)(form, "txtDescription").Text = "first"
                                       AppHarness.Ctl(Of Button)(form, "btnSave").PerformClick()
                                       Return form
                                   End Function)
        ' No captured messages means the first save showed no error.
        Assert.Empty(AppHarness.TakeMessages())
        ' The saved row's ID is found by its unique name and is used for every later check.
        Dim id As Long = CLng(AppHarness.Scalar("SELECT ID FROM " & table & " WHERE Name=@p0", name))
        ' After saving, the pick list must already hold the new name, and the form must show the
        ' ID the row was given.
        Assert.True(AppHarness.UI(Function() AppHarness.Ctl(Of ComboBox)(f, "cmbItem").Items.Cast(Of Object)().Any(Function(i) i.ToString() = name)))
        Assert.Equal(id.ToString(), AppHarness.UI(Function() AppHarness.Ctl(Of TextBox)(f, "txtID").Text))

        AppHarness.UI(Sub()
                          AppHarness.Ctl(Of TextBox)(f, "txtDescription").Text = "second"
                          AppHarness.Ctl(Of Button)(f, "btnSave").PerformClick()
                      End Sub)
        ' The second save updates the same row rather than adding a new one.
        Assert.Equal("second", AppHarness.Scalar("SELECT Description FROM " & table & " WHERE ID=@p0", id))
        ' FieldName, OldValue and NewValue are joined with spaces. One row reading "Description
        ' first second" proves the change was logged with both values and with admin as the
        ' editor.
        Assert.Equal("Description first second", AppHarness.Scalar("SELECT FieldName + ' ' + OldValue + ' ' + NewValue FROM EditLog WHERE ItemID=@p0 AND Item=@p1 AND EditBy='admin'", id, table))
        ' A count of one shows that the unchanged Name was not logged and that the first save
        ' added no EditLog row for this record.
        Assert.Equal(1, CInt(AppHarness.Scalar("SELECT COUNT(*) FROM EditLog WHERE ItemID=@p0 AND Item=@p1", id, table)))

        ' usageSql inserts a row in another table that points at this ID, which makes the record
        ' count as used.
        AppHarness.Execute(usageSql, id)
        ' Answer(True) is set before each Delete click, so any confirmation is answered yes and
        ' only the usage check decides whether the row is removed.
        AppHarness.Answer(True)
        AppHarness.UI(Sub() AppHarness.Ctl(Of Button)(f, "btnDelete").PerformClick())
        Assert.Contains(AppHarness.TakeMessages(), Function(m) m.Contains("cannot be deleted"))
        ' The refused delete leaves the row in place.
        Assert.Equal(1, CInt(AppHarness.Scalar("SELECT COUNT(*) FROM " & table & " WHERE ID=@p0", id)))

        ' freeSql removes the referencing rows, so the second Delete finds nothing using the
        ' record.
        AppHarness.Execute(freeSql, id)
        AppHarness.Answer(True)
        AppHarness.UI(Sub() AppHarness.Ctl(Of Button)(f, "btnDelete").PerformClick())
        Assert.Equal(0, CInt(AppHarness.Scalar("SELECT COUNT(*) FROM " & table & " WHERE ID=@p0", id)))
        ' The form is disposed inside AppHarness.UI, like every other use of it.
        AppHarness.UI(Sub() f.Dispose())
    End Sub

    <Fact>
    Public Sub ComponentTypeEntryEdit()
        ' A Component row whose TypeID is the new type's ID marks the type as used.
        EntryEditJob(Of AlvaVia.ComponentTypeEntryEdit)(Function(m) m.optComponentTypeEntryEdit, "ComponentType",
            "INSERT INTO Component (Name,Description,TypeID,RawMaterialID,Qty,Length,Width,Thickness,RouterProgramCode,Instructions,InActive,EnteredDate,EnteredBy,EditedDate,EditedBy) VALUES ('uses type','',@p0,0,0,0,0,0,'','',0,GETDATE(),'t',GETDATE(),'t')",
            "DELETE FROM Component WHERE TypeID=@p0")
    End Sub

    <Fact>
    Public Sub MasterKitTypeEntryEdit()
        ' A MasterKit row with KitTypeID set to the kit type marks the kit type as used.
        EntryEditJob(Of AlvaVia.KitTypeEntryEdit)(Function(m) m.optMasterKitTypeEntryEdit, "KitType",
            "INSERT INTO MasterKit (Name,Description,Notes,KitTypeID,InActive) VALUES ('uses type','','',@p0,0)",
            "DELETE FROM MasterKit WHERE KitTypeID=@p0")
    End Sub

    <Fact>
    Public Sub DateBlockEntryEdit()
        ' Date blocks are counted as used through Schedule.DateBlockID.
        EntryEditJob(Of AlvaVia.DateBlockEntryEdit)(Function(m) m.optDateBlockEntryEdit, "DateBlock",
            "INSERT INTO Schedule (SchedDate,LocationID,DateBlockID,Status,Notes,EnteredDate,EnteredBy,EditedDate,EditedBy) VALUES (GETDATE(),0,@p0,'','',GETDATE(),'t',GETDATE(),'t')",
            "DELETE FROM Schedule WHERE DateBlockID=@p0")
    End Sub

    <Fact>
    Public Sub ScheduleDayEntryEdit()
        ' A ScheduleItem row with ScheduleDayID set marks the day as used.
        EntryEditJob(Of AlvaVia.ScheduleDayEntryEdit)(Function(m) m.optAdmin_ScheduleDayEntryEdit, "ScheduleDay",
            "INSERT INTO ScheduleItem (ScheduleID,ScheduleDayID,MasterKitID,Quantity) VALUES (0,@p0,0,1)",
            "DELETE FROM ScheduleItem WHERE ScheduleDayID=@p0")
    End Sub

    <Fact>
    Public Sub ScheduleLineEntryEdit()
        ' Schedule lines are counted as used through Schedule.ScheduleLineID, the same table the
        ' date block test uses with a different column.
        EntryEditJob(Of AlvaVia.ScheduleLineEntryEdit)(Function(m) m.optAdmin_ScheduleLineEntryEdit, "ScheduleLine",
            "INSERT INTO Schedule (SchedDate,LocationID,ScheduleLineID,Status,Notes,EnteredDate,EnteredBy,EditedDate,EditedBy) VALUES (GETDATE(),0,@p0,'','',GETDATE(),'t',GETDATE(),'t')",
            "DELETE FROM Schedule WHERE ScheduleLineID=@p0")
    End Sub

    <Fact>
    Public Sub AssemblyEntryEdit()
        ' An assembly linked into a master kit through MasterKitAssemblyLink counts as used.
        EntryEditJob(Of AlvaVia.AssemblyEntryEdit)(Function(m) m.optAssemblyEntryEdit, "Assembly",
            "INSERT INTO MasterKitAssemblyLink (MasterKitID,AssemblyID,Qty) VALUES (0,@p0,1)",
            "DELETE FROM MasterKitAssemblyLink WHERE AssemblyID=@p0")
    End Sub

    <Fact>
    Public Sub AssemblyComponentVendorAndCostGrids()
        AppHarness.SignInAdmin()
        Dim tag As String = Guid.NewGuid().ToString("N").Substring(0, 6)
        ' All three rows carry the same six-character tag, so the combo boxes below can find them
        ' by exact text.
        AppHarness.Execute("INSERT INTO Component (Name,Description,TypeID,RawMaterialID,Qty,Length,Width,Thickness,RouterProgramCode,Instructions,InActive,EnteredDate,EnteredBy,EditedDate,EditedBy) VALUES (@p0,'',0,0,0,0,0,0,'','',0,GETDATE(),'t',GETDATE(),'t')", "Part " & tag)
        AppHarness.Execute("INSERT INTO Vendor (Name,Address1,Address2,City,State,Zip,Phone,Email,InActive,EnteredDate,EnteredBy,EditedDate,EditedBy) VALUES (@p0,'','','','','','','',0,GETDATE(),'t',GETDATE(),'t')", "Vendor " & tag)
        AppHarness.Execute("INSERT INTO Location (Name,Address1,Address2,City,State,Zip,Phone,Email,InActive,RawMaterialOHPercent,EnteredDate,EnteredBy,EditedDate,EditedBy) VALUES (@p0,'','','','','','','',0,0,GETDATE(),'t',GETDATE(),'t')", "Plant " & tag)
        ' pick selects the item whose text matches. FindIndex gives -1 when nothing matches, which
        ' clears the selection instead of throwing, so a missing item shows up only in the later
        ' counts.
        Dim pick = Sub(combo As ComboBox, text As String) combo.SelectedIndex = combo.Items.Cast(Of Object)().ToList().FindIndex(Function(i) i.ToString() = text)
        Dim rows As Integer() = AppHarness.UI(Function()
                                                  AppHarness.Mdi.optAssemblyEntryEdit.PerformClick()
                                                  Dim f As AlvaVia.AssemblyEntryEdit = AppHarness.Mdi.MdiChildren.OfType(Of AlvaVia.AssemblyEntryEdit)().Last()
                                                  f.btnNew.PerformClick()
                                                  f.txtName.Text = "Frame " & tag
                                                  ' The assembly is saved before any link is added;
                                                  ' every link row checked below is found by its
                                                  ' AssemblyID.
                                                  f.btnSave.PerformClick()
                                                  pick(f.cmbComponent, "Part " & tag)
                                                  f.txtComponentQty.Text = "2"
                                                  f.btnSaveComponent.PerformClick()
                                                  ' The vendor, its price, the preferred flag and the
                                                  ' vendor's location are entered on TabPage2; the
                                                  ' cost and its location are entered back on
                                                  ' TabPage1.
                                                  f.TabControl1.SelectedTab = f.TabPage2
                                                  pick(f.cmbLocationVendor, "Plant " & tag)
                                                  pick(f.cmbVendor, "Vendor " & tag)
                                                  f.txtVendorPrice.Text = "5.5"
                                                  f.chkVendorPreferred.Checked = True
                                                  f.btnSaveVendor.PerformClick()
                                                  f.TabControl1.SelectedTab = f.TabPage1
                                                  pick(f.cmbLocation, "Plant " & tag)
                                                  f.txtStandardCost.Text = "9"
                                                  f.btnCostSave.PerformClick()
                                                  ' Rows marked IsNewRow are the grid's blank entry
                                                  ' line and are left out, so each count covers saved
                                                  ' rows only.
                                                  Dim counts As Integer() = {f.dgComponent.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow),
                                                                             f.dgVendor.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow),
                                                                             f.dgCost.Rows.Cast(Of DataGridViewRow)().Count(Function(r) Not r.IsNewRow)}
                                                  f.Dispose()
                                                  Return counts
                                              End Function)
        Assert.Empty(AppHarness.TakeMessages())
        ' Each of the component, vendor and cost grids must hold exactly one row.
        Assert.Equal({1, 1, 1}, rows)
        Dim id As Object = AppHarness.Scalar("SELECT ID FROM Assembly WHERE Name=@p0", "Frame " & tag)
        ' The texts "2", "5.5" and "9" must reach the three link tables as those numbers.
        Assert.Equal(2.0, CDbl(AppHarness.Scalar("SELECT Qty FROM AssemblyComponentLink WHERE AssemblyID=@p0", id)))
        Assert.Equal(5.5, CDbl(AppHarness.Scalar("SELECT Cost FROM AssemblyBuyVendorLink WHERE AssemblyID=@p0 AND Preferred=1", id)))
        Assert.Equal(9.0, CDbl(AppHarness.Scalar("SELECT BuyCost FROM AssemblyCost WHERE AssemblyID=@p0", id)))

        ' A vendor price with four decimals, as the grid shows it, is saved back unchanged.
        AppHarness.Execute("UPDATE AssemblyBuyVendorLink SET Cost=5.1234 WHERE AssemblyID=@p0", id)
        ' The screen is opened afresh and the assembly is picked from cmbItem, so the vendor grid
        ' is filled from the database value just set.
        AppHarness.UI(Sub()
                          AppHarness.Mdi.optAssemblyEntryEdit.PerformClick()
                          Dim f As AlvaVia.AssemblyEntryEdit = AppHarness.Mdi.MdiChildren.OfType(Of AlvaVia.AssemblyEntryEdit)().Last()
                          pick(f.cmbItem, "Frame " & tag)
                          f.TabControl1.SelectedTab = f.TabPage2
                          ' Row 0 is the only vendor link for this assembly, so it is the one
                          ' clicked and then saved.
                          Click(f.dgVendor, 0)
                          f.btnSaveVendor.PerformClick()
                          f.Dispose()
                      End Sub)
        Assert.Empty(AppHarness.TakeMessages())
        Assert.Equal(5.1234, CDbl(AppHarness.Scalar("SELECT Cost FROM AssemblyBuyVendorLink WHERE AssemblyID=@p0", id)))
    End Sub

    <Fact>
    Public Sub DeleteNeedsItsPermission()
        ' The clerk holds only the Component Type Entry/Edit permission, which is enough to open
        ' the screen.
        Dim clerk As String = SignInTests.NewUser("pw2", "Component Type Entry/Edit")
        Assert.True(AppHarness.SignIn(clerk, "pw2"))
        Dim deleteEnabled As Boolean = AppHarness.UI(Function()
                                                          AppHarness.Mdi.optComponentTypeEntryEdit.PerformClick()
                                                          Dim f As AlvaVia.ComponentTypeEntryEdit = AppHarness.Mdi.MdiChildren.OfType(Of AlvaVia.ComponentTypeEntryEdit)().Last()
                                                          ' Delete is read while the form is open; without a
                                                          ' delete permission it must be disabled.
                                                          Dim enabled As Boolean = f.btnDelete.Enabled
                                                          f.Dispose()
                                                          Return enabled
                                                      End Function)
        Assert.False(deleteEnabled)
    End Sub

    <Fact>
    Public Sub WorkstationSetupSavesUserSettings()
        ' The permission that enables the menu item also opens the screen.
        AppHarness.TakeMessages()
        Assert.True(AppHarness.SignIn(SignInTests.NewUser("pw3", "Workstation Settings"), "pw3"))
        AppHarness.Execute("INSERT INTO Location (Name,Address1,Address2,City,State,Zip,Phone,Email,InActive,RawMaterialOHPercent,EnteredDate,EnteredBy,EditedDate,EditedBy) VALUES ('Workstation Plant','','','','','','','',0,0,GETDATE(),'t',GETDATE(),'t')")
        ' The ID is read as text because DefaultLocation is compared as text below.
        Dim locationId As String = CStr(AppHarness.Scalar("SELECT ID FROM Location WHERE Name='Workstation Plant'"))
        AppHarness.UI(Sub()
                          AppHarness.Mdi.optWorkstationSetup.PerformClick()
                          Dim f As AlvaVia.WorkstationSetup = AppHarness.Mdi.MdiChildren.OfType(Of AlvaVia.WorkstationSetup)().Last()
                          f.txtWorkstationName.Text = "Bench 7"
                          ' Single picks the ListItem with that ID and throws if none matches or
                          ' more than one does.
                          f.cmbLocation.SelectedItem = f.cmbLocation.Items.Cast(Of AlvaVia.ListItem)().Single(Function(i) i.ID.ToString() = locationId)
                          f.btnSave.PerformClick()
                          f.btnExit.PerformClick()
                      End Sub)
        Assert.Empty(AppHarness.TakeMessages())
        ' A new settings object reads what Save stored in the user's settings file.
        Dim stored As New Global.AlvaVia.My.MySettings()
        Assert.Equal("Bench 7", stored.WorkstationName)
        Assert.Equal(locationId, stored.DefaultLocation)
    End Sub

    <Fact>
    Public Sub TimerRefreshesTheServerDate()
        AppHarness.SignInAdmin()
        AppHarness.UI(Sub()
                          ' Setting a Date to Nothing gives Date.MinValue, which the loop below
                          ' treats as not yet refreshed.
                          AppHarness.Mdi.CurrentDateTime = Nothing
                          ' A 50 ms interval makes the timer tick almost at once instead of
                          ' waiting for its normal period.
                          AppHarness.Mdi.tmrCheckDate.Interval = 50
                      End Sub)
        ' The wait stops after 20 seconds even if no tick arrives; the range check then fails.
        Dim deadline As Date = Now.AddSeconds(20)
        While AppHarness.UI(Function() AppHarness.Mdi.CurrentDateTime) = Nothing AndAlso Now < deadline
            Threading.Thread.Sleep(100)
        End While
        ' The interval goes back to 300000 ms, five minutes, so the timer does not keep querying
        ' during later tests.
        AppHarness.UI(Sub() AppHarness.Mdi.tmrCheckDate.Interval = 300000)
        Dim serverNow As Date = AppHarness.UI(Function() AppHarness.Mdi.CurrentDateTime)
        ' The server time may differ from the test machine's clock by up to one minute either way.
        Assert.InRange(serverNow, Now.AddMinutes(-1), Now.AddMinutes(1))
        ' CurrentDate must hold the date part of the same server time.
        Assert.Equal(serverNow.Date, AppHarness.UI(Function() AppHarness.Mdi.CurrentDate))
    End Sub
End Class
