Imports System.Data.SqlClient

Public Class ScheduleEntryEdit
    ''' <summary>
    ''' Holds the schedule being edited. New, Delete and LoadById replace it. It takes the control
    ''' values only when Save is pressed.
    ''' </summary>
    Dim _Schedule As New Schedule
    ''' <summary>
    ''' Used only by btnSave_Click to flash the Save button's text after a successful save.
    ''' </summary>
    Private _monitor As SaveMonitor = New SaveMonitor(Me, Nothing)
    ''' <summary>
    ''' False for a user who holds only "Schedule View": the screen then shows schedules but saves
    ''' and deletes nothing.
    ''' </summary>
    Private _CanEdit As Boolean = True

    ''' <summary>
    ''' Fills the schedule picker, newest date first and the higher ID first on equal dates. Each
    ''' entry shows the date as MM/dd/yyyy, then the location name, then the schedule name, joined
    ''' by " - ". The ListItem keeps the schedule ID for cmbItem_SelectedIndexChanged.
    ''' </summary>
    Private Sub LoadItems()
        Dim cmd As New SqlCommand
        Try
            cmbItem.Items.Clear()
            cmd.Connection = MDI.DBConn
            ' Uses the shared MDI.DBConn. The reader is closed inside the Try and the connection
            ' in Finally, so an error leaves the picker holding the rows read before it.
            OpenDBConnection()
            cmd.CommandText = "SELECT Schedule.ID,Schedule.SchedDate,ISNULL(Schedule.Name,'') AS Name,Location.Name AS LocationName FROM Schedule LEFT JOIN Location ON Schedule.LocationID=Location.ID ORDER BY Schedule.SchedDate DESC,Schedule.ID DESC"
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read = True
                cmbItem.Items.Add(New ListItem(dr("ID"), Format(dr("SchedDate"), "MM/dd/yyyy") & " - " & dr("LocationName") & " - " & dr("Name")))
            End While
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub

    ''' <summary>
    ''' Fills a drop-down list with the ID and Name of every row the query returns.
    ''' </summary>
    Private Sub LoadList(cmb As ComboBox, sql As String)
        ' The query must return columns named ID and Name. Every picker on this form is filled
        ' this way, as is the day list after a new day is added.
        Dim cmd As New SqlCommand
        Try
            cmb.Items.Clear()
            cmd.Connection = MDI.DBConn
            OpenDBConnection()
            cmd.CommandText = sql
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read = True
                cmb.Items.Add(New ListItem(dr("ID"), dr("Name")))
            End While
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub

    ''' <summary>
    ''' Disposing closes the form without saving pending edits.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Starts a new schedule: the date defaults to today and the location to the saved default
    ''' location. Nothing is stored until Save.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ClearForm()
        ' Raises SelectedIndexChanged, which clears the form again; _Schedule is replaced after it.
        cmbItem.SelectedIndex = -1
        _Schedule = New Schedule
        dtSchedDate.Value = Now.Date
        LoadItemInCombo(cmbLocation, My.Settings.DefaultLocation, False)
        txtName.Focus()
    End Sub

    ''' <summary>
    ''' Resets the header fields, the item editor and the item grid. It leaves dtSchedDate and
    ''' _Schedule alone, so callers that start afresh replace _Schedule themselves.
    ''' </summary>
    Private Sub ClearForm()
        txtID.Text = ""
        txtName.Text = ""
        txtStatus.Text = ""
        txtNotes.Text = ""
        txtEntered.Text = ""
        txtEdited.Text = ""
        cmbLocation.SelectedIndex = -1
        cmbScheduleLine.SelectedIndex = -1
        cmbDateBlock.SelectedIndex = -1
        ClearScheduleItem()
        dgScheduleItem.Rows.Clear()
    End Sub

    Private Sub ClearScheduleItem()
        txtScheduleItemID.Text = ""
        cmbMasterKit.SelectedIndex = -1
        cmbScheduleDay.SelectedIndex = -1
        txtQuantity.Text = ""
        dgAssembly.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Location is the only required field. The Save button is enabled only when the user can edit
    ''' and there are no errors, so a valid form still keeps Save disabled for a view-only user.
    ''' </summary>
    Private Function _Validate() As Boolean
        Validator.Clear()
        If cmbLocation.SelectedIndex < 0 Then Validator.SetError(cmbLocation, "required")
        btnSave.Enabled = _CanEdit And Not Validator.HasErrors
        Return Not Validator.HasErrors
    End Function

    Private Sub _GetUserEdits()
        With _Schedule
            .ScheduleDate = dtSchedDate.Value.Date
            .LocationID = CType(cmbLocation.SelectedItem, ListItem).ID
            .LocationName = cmbLocation.Text
            ' No line or block selected is stored as 0, as the model loads a missing one.
            If cmbScheduleLine.SelectedIndex >= 0 Then
                .ScheduleLineID = CType(cmbScheduleLine.SelectedItem, ListItem).ID
            Else
                .ScheduleLineID = 0
            End If
            .ScheduleLineName = cmbScheduleLine.Text
            If cmbDateBlock.SelectedIndex >= 0 Then
                .DateBlockID = CType(cmbDateBlock.SelectedItem, ListItem).ID
            Else
                .DateBlockID = 0
            End If
            .DateBlockName = cmbDateBlock.Text
            .Status = txtStatus.Text
            .Notes = txtNotes.Text
            .Name = txtName.Text
        End With
    End Sub

    ''' <summary>
    ''' Replaces the edited schedule with New Schedule(ID) and shows it. Save, the picker and
    ''' outside callers all reload through here.
    ''' </summary>
    Public Sub LoadById(ByVal ID As Integer)
        _Schedule = New Schedule(ID)
        _FillData()
    End Sub

    ''' <summary>
    ''' Each combo is reset to no selection before LoadItemInCombo picks the schedule's value, so an
    ''' earlier selection does not carry over.
    ''' </summary>
    Private Sub _FillData()
        With _Schedule
            txtID.Text = .id
            dtSchedDate.Value = .ScheduleDate
            cmbLocation.SelectedIndex = -1
            LoadItemInCombo(cmbLocation, .LocationID, False)
            cmbScheduleLine.SelectedIndex = -1
            LoadItemInCombo(cmbScheduleLine, .ScheduleLineID, False)
            cmbDateBlock.SelectedIndex = -1
            LoadItemInCombo(cmbDateBlock, .DateBlockID, False)
            txtStatus.Text = .Status
            txtNotes.Text = .Notes
            txtName.Text = .Name
            ' Shown as "user - date" for both the entered and the edited stamps.
            txtEntered.Text = .enteredBy & " - " & .enteredDate
            txtEdited.Text = .editedBy & " - " & .editedDate
        End With
        ' The item grid queries by txtID.Text, so the fields above must be filled first.
        RefreshGridViewScheduleItem()
    End Sub

    ''' <summary>
    ''' The order matters. Edits are copied only after validation passes, and the picker list is
    ''' reloaded before LoadById so the form ends up showing the schedule under the ID that
    ''' _Schedule holds after Save. Any exception skips the flash and the reloads.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If Not _Validate() Then Return
        Try
            _GetUserEdits()
            _Schedule.Save(MDI.CURRENTUSER)
            _monitor.SignalSave(btnSave)
            LoadItems()
            LoadById(_Schedule.id)
        Catch ex As Exception
            Me.HandleException("Error saving Schedule.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Asks first and returns on No. The delete runs only when a schedule ID is shown, so a new,
    ''' unsaved form just closes the prompt.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Using confirm As New YesNoPrompt
            confirm.ShowDialog("Confirm Deletion", "Are you sure you want to delete this Schedule and its items?", Nothing)
            If Not confirm.choice Then Return
        End Using
        If txtID.Text <> "" Then
            Schedule.Delete(CInt(txtID.Text))
            ClearForm()
            ' A fresh Schedule makes the next Save start a new record instead of touching the
            ' deleted one.
            _Schedule = New Schedule
            LoadItems()
        End If
    End Sub

    ''' <summary>
    ''' Opens its own connection from MDI.DBConnectionString instead of the shared MDI.DBConn. It
    ''' rebuilds the column layout on every call, then loads the items of the schedule whose ID is
    ''' in txtID.
    ''' </summary>
    Private Sub RefreshGridViewScheduleItem()
        Dim cmd As New SqlCommand
        Dim Conn As New SqlConnection(MDI.DBConnectionString)
        Try
            Cursor.Current = Cursors.WaitCursor
            cmd.Connection = Conn
            Conn.Open()

            dgScheduleItem.Rows.Clear()
            ' CellClick reads cells 0, 1, 4 and 5 by position.
            dgScheduleItem.ColumnCount = 6
            dgScheduleItem.AllowUserToDeleteRows = False
            dgScheduleItem.AllowUserToOrderColumns = False
            dgScheduleItem.AllowUserToAddRows = False
            dgScheduleItem.ReadOnly = True

            dgScheduleItem.Columns(0).HeaderText = "ID"
            ' Columns 0, 1 and 3 hold IDs and are hidden. CellClick still reads them by position.
            dgScheduleItem.Columns(0).Visible = False
            dgScheduleItem.Columns(1).HeaderText = "Master Kit ID"
            dgScheduleItem.Columns(1).Visible = False
            dgScheduleItem.Columns(2).HeaderText = "Master Kit"
            dgScheduleItem.Columns(3).HeaderText = "Schedule Day ID"
            dgScheduleItem.Columns(3).Visible = False
            dgScheduleItem.Columns(4).HeaderText = "Schedule Day"
            dgScheduleItem.Columns(5).HeaderText = "Quantity"
            dgScheduleItem.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            dgScheduleItem.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            dgScheduleItem.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            dgScheduleItem.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            ' The LEFT JOINs keep items whose kit or day is missing. ISNULL turns a missing day
            ' into ID 0 and an empty name. Rows are sorted by day name, then kit name.
            cmd.CommandText = "SELECT ScheduleItem.ID,ScheduleItem.MasterKitID,MasterKit.Name AS MasterKitName,ISNULL(ScheduleItem.ScheduleDayID,0) AS ScheduleDayID,ISNULL(ScheduleDay.Name,'') AS ScheduleDayName,ScheduleItem.Quantity
                    FROM ScheduleItem LEFT JOIN MasterKit ON ScheduleItem.MasterKitID=MasterKit.ID LEFT JOIN ScheduleDay ON ScheduleItem.ScheduleDayID=ScheduleDay.ID
                    WHERE ScheduleItem.ScheduleID=@ScheduleID
                    ORDER BY ScheduleDay.Name,MasterKit.Name"
            ' The text is sent as a BigInt parameter. A text that cannot convert fails at
            ' ExecuteReader, and the message box shows the error.
            cmd.Parameters.Add(New SqlParameter("@ScheduleID", SqlDbType.BigInt)).Value = txtID.Text
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read = True
                dgScheduleItem.Rows.Add(dr("ID"), dr("MasterKitID"), dr("MasterKitName"), dr("ScheduleDayID"), dr("ScheduleDayName"), dr("Quantity"))
            End While
            dgScheduleItem.AutoResizeColumns()
            dr.Close()
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            Conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Lists the assemblies of the selected item's kit with their make or buy choice.
    ''' </summary>
    Private Sub RefreshGridViewAssembly()
        ' Needs txtScheduleItemID to hold the item's ID, which CellClick sets before calling this.
        Dim cmd As New SqlCommand
        Dim Conn As New SqlConnection(MDI.DBConnectionString)
        Try
            Cursor.Current = Cursors.WaitCursor
            cmd.Connection = Conn
            Conn.Open()

            dgAssembly.Rows.Clear()
            dgAssembly.AllowUserToDeleteRows = False
            dgAssembly.AllowUserToOrderColumns = False
            dgAssembly.AllowUserToAddRows = False
            dgAssembly.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            dgAssembly.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            ' Qty is the kit's quantity of that assembly, taken from MasterKitAssemblyLink through
            ' the item's kit.
            cmd.CommandText = "SELECT ScheduleItemAssembly.ID,Assembly.Name AS AssemblyName,MasterKitAssemblyLink.Qty,ScheduleItemAssembly.Make
                    FROM ScheduleItemAssembly LEFT JOIN ScheduleItem ON ScheduleItemAssembly.ScheduleItemID=ScheduleItem.ID
                    LEFT JOIN MasterKitAssemblyLink ON ScheduleItem.MasterKitID=MasterKitAssemblyLink.MasterKitID AND ScheduleItemAssembly.AssemblyID=MasterKitAssemblyLink.AssemblyID
                    LEFT JOIN Assembly ON ScheduleItemAssembly.AssemblyID=Assembly.ID
                    WHERE ScheduleItemAssembly.ScheduleItemID=@ScheduleItemID
                    ORDER BY Assembly.Name"
            cmd.Parameters.Add(New SqlParameter("@ScheduleItemID", SqlDbType.BigInt)).Value = txtScheduleItemID.Text
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read = True
                ' Positions matter: cell 0 is the row ID and cell 3 is the Make check box, both
                ' read by dgAssembly_CellContentClick.
                dgAssembly.Rows.Add(dr("ID"), dr("AssemblyName"), dr("Qty"), CBool(dr("Make")))
            End While
            dr.Close()
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            Conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' A click on the header row (index -1) clears the item editor. The day is restored by its
    ''' text, not its ID; saving then looks the day up by name again.
    ''' </summary>
    Private Sub dgScheduleItem_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgScheduleItem.CellClick
        'Load selected item into form for editing
        If e.RowIndex >= 0 Then
            Dim selectedRow As DataGridViewRow = dgScheduleItem.Rows(e.RowIndex)
            txtScheduleItemID.Text = selectedRow.Cells(0).Value
            cmbMasterKit.SelectedIndex = -1
            LoadItemInCombo(cmbMasterKit, selectedRow.Cells(1).Value, True)
            cmbScheduleDay.Text = selectedRow.Cells(4).Value
            txtQuantity.Text = selectedRow.Cells(5).Value
            ' The assembly list follows the clicked item, so it always matches txtScheduleItemID.
            RefreshGridViewAssembly()
        Else
            ClearScheduleItem()
        End If
    End Sub

    ''' <summary>
    ''' Does nothing, without any message, unless a kit is chosen, a quantity is typed and the
    ''' schedule has been saved.
    ''' </summary>
    Private Sub btnSaveScheduleItem_Click(sender As System.Object, e As System.EventArgs) Handles btnSaveScheduleItem.Click
        Try
            ' Items are added only to a saved schedule.
            If cmbMasterKit.SelectedIndex >= 0 And txtQuantity.Text <> "" And txtID.Text <> "" Then
                ' A day typed that is not yet in the list is added as a new Schedule Day.
                Dim scheduleDayID As Integer = 0
                ' An empty day text leaves scheduleDayID at 0, storing the item with no day.
                If cmbScheduleDay.Text <> "" Then
                    Dim day As New ScheduleDay(cmbScheduleDay.Text)
                    ' An id of 0 means no day with that name was found. The day is saved, the day
                    ' list is reloaded, and FindByName then fetches its ID.
                    If day.id = 0 Then
                        day.Name = cmbScheduleDay.Text
                        day.Save(MDI.CURRENTUSER)
                        LoadList(cmbScheduleDay, "SELECT ID,Name FROM ScheduleDay ORDER BY Name")
                    End If
                    scheduleDayID = day.FindByName(cmbScheduleDay.Text)
                End If

                ' The item upsert and the assembly sync share one transaction. If anything throws
                ' before Commit, disposing the uncommitted transaction rolls both back.
                Using Conn As New SqlConnection(MDI.DBConnectionString)
                    Conn.Open()
                    Using mTrans = Conn.BeginTransaction
                        Dim cmd As New SqlCommand("", Conn, mTrans)
                        ' Updates the item when its ID matches a row and returns that ID.
                        ' Otherwise, as for an item not yet stored, it inserts one and returns the
                        ' new identity. For example, editing item 42 returns 42.
                        cmd.CommandText = "UPDATE ScheduleItem SET MasterKitID=@MasterKitID,ScheduleDayID=@ScheduleDayID,Quantity=@Quantity,EditedDate=GETDATE(),EditedBy=@EditedBy WHERE ID=@ID;
                            IF @@ROWCOUNT > 0 BEGIN
                                SELECT @ID;
                            END
                            ELSE BEGIN
                                INSERT INTO ScheduleItem (ScheduleID,MasterKitID,ScheduleDayID,Quantity,EnteredDate,EnteredBy,EditedDate,EditedBy) VALUES(@ScheduleID,@MasterKitID,@ScheduleDayID,@Quantity,GETDATE(),@EditedBy,GETDATE(),@EditedBy);
                                SELECT @@IDENTITY;
                            END"
                        cmd.Parameters.AddWithValue("ID", GetValue(txtScheduleItemID.Text))
                        cmd.Parameters.AddWithValue("ScheduleID", GetValue(txtID.Text))
                        cmd.Parameters.AddWithValue("MasterKitID", GetValue(CType(cmbMasterKit.SelectedItem, ListItem).ID.ToString))
                        cmd.Parameters.AddWithValue("ScheduleDayID", scheduleDayID)
                        ' A quantity CLng cannot convert throws here, before any SQL runs, and the
                        ' catch reports it.
                        cmd.Parameters.AddWithValue("Quantity", CLng(GetValue(txtQuantity.Text)))
                        cmd.Parameters.AddWithValue("EditedBy", MDI.CURRENTUSER)
                        ' The ID returned, whether existing or new, ties the assembly rows below
                        ' to this item.
                        Dim scheduleItemID As Long = CLng(cmd.ExecuteScalar)

                        ' One make-or-buy row per assembly of the item's kit: rows of assemblies no
                        ' longer in the kit go, new ones start from the assembly's Make By Default.
                        Dim cmd2 As New SqlCommand("", Conn, mTrans)
                        ' Worked example: if the kit has assemblies A and B and the item had rows
                        ' for A and C, then C is deleted, B is inserted, and A keeps its earlier
                        ' Make choice. Deleting before inserting keeps the NOT IN check limited to
                        ' surviving rows.
                        cmd2.CommandText = "DELETE FROM ScheduleItemAssembly WHERE ScheduleItemID=@ScheduleItemID AND NOT AssemblyID IN (SELECT AssemblyID FROM MasterKitAssemblyLink WHERE MasterKitID=@MasterKitID);
                            INSERT INTO ScheduleItemAssembly (ScheduleID,ScheduleItemID,AssemblyID,Make)
                            SELECT @ScheduleID,@ScheduleItemID,Assembly.ID,Assembly.MakeByDefault FROM MasterKitAssemblyLink INNER JOIN Assembly ON MasterKitAssemblyLink.AssemblyID=Assembly.ID
                            WHERE MasterKitAssemblyLink.MasterKitID=@MasterKitID AND NOT Assembly.ID IN (SELECT AssemblyID FROM ScheduleItemAssembly WHERE ScheduleItemID=@ScheduleItemID)"
                        cmd2.Parameters.AddWithValue("ScheduleID", GetValue(txtID.Text))
                        cmd2.Parameters.AddWithValue("ScheduleItemID", scheduleItemID)
                        cmd2.Parameters.AddWithValue("MasterKitID", GetValue(CType(cmbMasterKit.SelectedItem, ListItem).ID.ToString))
                        cmd2.ExecuteNonQuery()
                        mTrans.Commit()
                    End Using
                End Using
                ' Clearing the editor also empties dgAssembly, so a new item starts blank.
                ClearScheduleItem()
                RefreshGridViewScheduleItem()
            End If
        Catch ex As Exception
            Me.HandleException("Error saving Schedule Item.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the item's assembly rows before the item itself. There is no confirmation prompt.
    ''' </summary>
    Private Sub btnDeleteScheduleItem_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteScheduleItem.Click
        Try
            If txtScheduleItemID.Text <> "" Then
                Using Conn As New SqlConnection(MDI.DBConnectionString)
                    Conn.Open()
                    Dim cmd As New SqlCommand("DELETE FROM ScheduleItemAssembly WHERE ScheduleItemID=@ID;DELETE FROM ScheduleItem WHERE ID=@ID;", Conn)
                    cmd.Parameters.AddWithValue("ID", GetValue(txtScheduleItemID.Text))
                    cmd.ExecuteNonQuery()
                End Using
            End If
            ' Runs even when no item was selected, simply resetting the editor.
            ClearScheduleItem()
            RefreshGridViewScheduleItem()
        Catch ex As Exception
            Me.HandleException("Error deleting Schedule Item.", ex)
        End Try
    End Sub

    Private Sub btnNewScheduleItem_Click(sender As System.Object, e As System.EventArgs) Handles btnNewScheduleItem.Click
        ClearScheduleItem()
    End Sub

    ''' <summary>
    ''' Column 3 is the Make check box. CellContentClick fires before the grid commits the edit, so
    ''' EditedFormattedValue gives the newly ticked state, while Value would still hold the old one.
    ''' </summary>
    Private Sub dgAssembly_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgAssembly.CellContentClick
        ' Ticking Make stores the choice at once.
        If e.RowIndex < 0 Or e.ColumnIndex <> 3 Or Not _CanEdit Then Return
        Try
            Using Conn As New SqlConnection(MDI.DBConnectionString)
                Conn.Open()
                Dim cmd As New SqlCommand("UPDATE ScheduleItemAssembly SET Make=@Make WHERE ID=@ID", Conn)
                cmd.Parameters.AddWithValue("Make", CBool(dgAssembly.Rows(e.RowIndex).Cells(3).EditedFormattedValue))
                ' Cell 0 holds the ScheduleItemAssembly row ID loaded by RefreshGridViewAssembly.
                cmd.Parameters.AddWithValue("ID", dgAssembly.Rows(e.RowIndex).Cells(0).Value)
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            Me.HandleException("Error saving Make.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' The location and kit pickers list only active rows. Permissions are applied last, after all
    ''' lists are filled.
    ''' </summary>
    Private Sub FormEntryEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Left = 0
        Me.Top = 0
        LoadItems()
        LoadList(cmbLocation, "SELECT ID,Name FROM Location WHERE InActive=0 ORDER BY Name")
        LoadList(cmbScheduleLine, "SELECT ID,Name FROM ScheduleLine ORDER BY Name")
        LoadList(cmbDateBlock, "SELECT ID,Name FROM DateBlock ORDER BY Name")
        LoadList(cmbMasterKit, "SELECT ID,Name FROM MasterKit WHERE InActive=0 ORDER BY Name")
        LoadList(cmbScheduleDay, "SELECT ID,Name FROM ScheduleDay ORDER BY Name")
        UpdatePerPermissions(User.current.GeneratePermissionFunc)
    End Sub

    ''' <summary>
    ''' Without "Schedule Entry/Edit", every edit button is disabled and Make becomes read-only.
    ''' _Validate and cmbLocation_SelectedIndexChanged also check _CanEdit, so later validation
    ''' cannot re-enable Save.
    ''' </summary>
    Public Sub UpdatePerPermissions(ByVal permFunc As Func(Of String, Boolean))
        _CanEdit = permFunc.Invoke("Schedule Entry/Edit")
        btnNew.Enabled = _CanEdit
        btnSave.Enabled = _CanEdit
        btnDelete.Enabled = _CanEdit
        btnSaveScheduleItem.Enabled = _CanEdit
        btnDeleteScheduleItem.Enabled = _CanEdit
        btnNewScheduleItem.Enabled = _CanEdit
        dgAssembly.Columns(3).ReadOnly = Not _CanEdit
    End Sub

    ''' <summary>
    ''' The form is cleared first, so an index of -1, as set by btnNew, leaves it blank instead of
    ''' showing the previous schedule.
    ''' </summary>
    Private Sub cmbItem_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbItem.SelectedIndexChanged
        ClearForm()
        If cmbItem.SelectedIndex >= 0 Then
            LoadById(CType(cmbItem.SelectedItem, ListItem).ID.ToString)
        End If
    End Sub

    ''' <summary>
    ''' Validates as the user picks. Choosing a location clears the error and enables Save for an
    ''' editor. ClearForm's reset to -1 marks the field required and disables Save.
    ''' </summary>
    Private Sub cmbLocation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLocation.SelectedIndexChanged
        Validator.SetError(cmbLocation, If(cmbLocation.SelectedIndex < 0, "required", Nothing))
        btnSave.Enabled = _CanEdit And Not Validator.HasErrors
    End Sub
End Class
