''' <summary>
''' Maintains one assembly record and three child lists tied to it: linked components with
''' quantities, buy vendors per location with a price and a preferred flag, and per-location buy
''' costs. Choosing an entry in cmbItem or calling LoadById builds an Assembly object, copies its
''' fields into the header controls and rebuilds the three grids, whose queries all take the
''' assembly ID from txtID. Each child list runs the same cycle: a grid row click copies its hidden
''' link ID and values into edit controls, its save button runs a duplicate count and then an
''' update-or-insert batch keyed on that link ID, and a blank link ID means a new row. Child saves
''' require txtID to be filled, so a new assembly must be saved from the header first. Vendor and
''' cost edits and deletions also write audit rows into EditLog.
''' </summary>
Public Class AssemblyEntryEdit
    ''' <summary>
    ''' Receives the header edits. It is replaced with a fresh instance by New, after a successful
    ''' delete and on every LoadById, so it always matches the record currently shown.
    ''' </summary>
    Dim _Assembly As New Assembly
    ''' <summary>
    ''' Built with this form and Nothing. btnSave_Click signals it with btnSave only after a header
    ''' save succeeds.
    ''' </summary>
    Private _monitor As SaveMonitor = New SaveMonitor(Me, Nothing)

    ''' <summary>
    ''' Fills the assembly picker with every assembly, inactive ones included because there is no
    ''' InActive filter, sorted by name. It uses the shared MDI.DBConn through OpenDBConnection and
    ''' CloseDBConnection, while the grid loaders open their own connection. On error the full
    ''' exception text is shown and the list keeps whatever was read before the failure.
    ''' </summary>
    Private Sub LoadItems()
        Dim cmd As New SqlClient.SqlCommand
        Try
            ' Clearing first stops repeated calls after a save or delete from listing entries
            ' twice.
            cmbItem.Items.Clear()
            cmd.Connection = MDI.DBConn
            OpenDBConnection()
            cmd.CommandText = "SELECT ID,Name FROM Assembly ORDER BY Name"
            Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
            While dr.Read = True
                cmbItem.Items.Add(New ListItem(dr("ID"), dr("Name")))
            End While
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub
    ''' <summary>
    ''' Lists only active components. When txtSearch has text, a substring filter is added. For
    ''' example, "bolt" becomes Name LIKE '%bolt%'. The text travels as a parameter and is never
    ''' spliced into the SQL.
    ''' </summary>
    Private Sub LoadComponents()
        Dim cmd As New SqlClient.SqlCommand
        Try
            cmbComponent.Items.Clear()
            cmd.Connection = MDI.DBConn
            OpenDBConnection()

            Dim sql As String = ""
            sql &= "SELECT ID,Name FROM Component WHERE InActive=0 "
            ' An empty search box adds no filter, so every active component is listed.
            If txtSearch.Text <> "" Then
                sql &= " AND Name LIKE '%' + @Search + '%'"
                ' This parameter is added only when the filter clause that uses it is present.
                cmd.Parameters.AddWithValue("@Search", txtSearch.Text)
            End If
            sql &= " ORDER BY Name"
            cmd.CommandText = sql
            Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
            While dr.Read = True
                cmbComponent.Items.Add(New ListItem(dr("ID"), dr("Name")))
            End While
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub
    ''' <summary>
    ''' Only active vendors are offered for new vendor links, sorted by name.
    ''' </summary>
    Private Sub LoadVendors()
        Dim cmd As New SqlClient.SqlCommand
        Try
            cmbVendor.Items.Clear()
            cmd.Connection = MDI.DBConn
            OpenDBConnection()
            cmd.CommandText = "Select ID,Name FROM Vendor WHERE InActive=0 ORDER BY Name"
            Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
            While dr.Read = True
                cmbVendor.Items.Add(New ListItem(dr("ID"), dr("Name")))
            End While
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub
    ''' <summary>
    ''' One query fills two combos with the same active locations in the same order: cmbLocation for
    ''' cost rows and cmbLocationVendor for vendor rows.
    ''' </summary>
    Private Sub LoadLocations()
        Dim cmd As New SqlClient.SqlCommand
        Try
            cmbLocation.Items.Clear()
            cmbLocationVendor.Items.Clear()
            cmd.Connection = MDI.DBConn
            OpenDBConnection()
            cmd.CommandText = "Select ID,Name FROM Location WHERE InActive=0 ORDER BY Name"
            Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
            While dr.Read = True
                cmbLocation.Items.Add(New ListItem(dr("ID"), dr("Name")))
                cmbLocationVendor.Items.Add(New ListItem(dr("ID"), dr("Name")))
            End While
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub

    ''' <summary>
    ''' Disposes the form at once, so header or child edits that were not saved are dropped.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Starts a blank assembly. Because txtID is now empty, the three child save buttons do nothing
    ''' until the header has been saved and reloaded.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ClearForm()
        ' If the picker had a selection, this raises cmbItem_SelectedIndexChanged, which runs
        ' ClearForm again and loads nothing because the index is -1.
        cmbItem.SelectedIndex = -1
        _Assembly = New Assembly
        txtName.Focus()
    End Sub

    ''' <summary>
    ''' Resets every header control, the three child edit panels and the three grids. It does not
    ''' touch _Assembly, so each caller replaces that object itself when it needs to.
    ''' </summary>
    Private Sub ClearForm()
        txtID.Text = ""
        txtName.Text = ""
        txtDescription.Text = ""
        txtNotes.Text = ""
        txtEntered.Text = ""
        txtEdited.Text = ""
        ' Both check boxes return to unchecked, which is also the value a new assembly is saved
        ' with unless the user changes it.
        chkMakeByDefault.Checked = False
        chkInActive.Checked = False
        ClearComponent()
        dgComponent.Rows.Clear()
        ClearVendor()
        dgVendor.Rows.Clear()
        ClearCost()
        dgCost.Rows.Clear()
    End Sub
    ''' <summary>
    ''' Blanking txtVendorLinkID makes the next vendor save insert a new link, because its update
    ''' matches no row.
    ''' </summary>
    Private Sub ClearVendor()
        cmbVendor.SelectedIndex = -1
        cmbLocationVendor.SelectedIndex = -1
        txtVendorPrice.Text = ""
        chkVendorPreferred.Checked = False
        txtVendorLinkID.Text = ""
    End Sub
    ''' <summary>
    ''' Blanking txtCostID makes the next cost save insert rather than update.
    ''' </summary>
    Private Sub ClearCost()
        cmbLocation.SelectedIndex = -1
        txtStandardCost.Text = ""
        txtCostID.Text = ""
    End Sub
    ''' <summary>
    ''' Blanking txtComponentLinkID makes the next component save insert a new link.
    ''' </summary>
    Private Sub ClearComponent()
        cmbComponent.SelectedIndex = -1
        txtComponentQty.Text = ""
        txtComponentLinkID.Text = ""
    End Sub
    ''' <summary>
    ''' The only rule checked is a non-empty name. Clearing Validator first drops stale errors, so
    ''' the result reflects this check alone. Save stays disabled while the rule fails.
    ''' </summary>
    Private Function _Validate() As Boolean
        Validator.Clear()
        If txtName.Text.Length = 0 Then Validator.SetError(txtName, "required")
        btnSave.Enabled = Not Validator.HasErrors
        Return Not Validator.HasErrors
    End Function

    ''' <summary>
    ''' Copies the five editable header fields into _Assembly. The ID and the entered and edited
    ''' stamps are left as loaded.
    ''' </summary>
    Private Sub _GetUserEdits()
        With _Assembly
            .Name = txtName.Text
            .Description = txtDescription.Text
            .Notes = txtNotes.Text
            .MakeByDefault = chkMakeByDefault.Checked
            .InActive = chkInActive.Checked
        End With
    End Sub

    ''' <summary>
    ''' Replaces the current object with one built from the given ID and then shows it. Both the
    ''' picker handler and btnSave_Click reload through this method.
    ''' </summary>
    Public Sub LoadById(ByVal ID As Integer)
        _Assembly = New Assembly(ID)
        _FillData()
    End Sub
    ''' <summary>
    ''' Header text must be set before the grid refreshes, because each grid query reads its
    ''' assembly ID from txtID.Text.
    ''' </summary>
    Private Sub _FillData()
        With _Assembly
            txtID.Text = .id
            txtName.Text = .Name
            txtDescription.Text = .Description
            txtNotes.Text = .Notes
            chkMakeByDefault.Checked = .MakeByDefault
            chkInActive.Checked = .InActive
            ' Shown as the user, then " - ", then the date, the same layout the grids use for
            ' their Entered and Edited columns.
            txtEntered.Text = .enteredBy & " - " & .enteredDate
            txtEdited.Text = .editedBy & " - " & .editedDate
        End With
        RefreshGridViewComponent()
        RefreshGridViewVendor()
        RefreshGridViewCost()
    End Sub
    ''' <summary>
    ''' The order matters: validate, copy the edits into the object, check the name, save with the
    ''' current user, signal the monitor, reload the picker so a new or renamed entry appears, then
    ''' reload the record so the form shows what was stored.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If Not _Validate() Then Return
        Try
            _GetUserEdits()
            ' When NameOK is False the save is refused and nothing is written, as the message
            ' below says.
            If _Assembly.NameOK = True Then
                _Assembly.Save(MDI.CURRENTUSER)
                _monitor.SignalSave(btnSave)
                LoadItems()
                ' Reloading through _Assembly.id also rebuilds the three grids for this record.
                LoadById(_Assembly.id)
            Else
                MessageBox.Show("This name Is already In use.", "Cannot Save", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            End If
        Catch ex As Exception
            ' Any failure in the copy, check, save or reload steps is routed here.
            Me.HandleException("Error saving Assembly.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uses its own connection and rebuilds the six-column layout on every call. Column positions
    ''' are fixed: 0 holds the link ID and 1 the component ID, both hidden, and
    ''' dgComponent_CellClick reads cells 0, 1 and 3 by position. Changing the order here means
    ''' changing that handler as well.
    ''' </summary>
    Private Sub RefreshGridViewComponent()
        Dim sql As String
        Dim cmd As New SqlClient.SqlCommand
        Dim Conn As SqlClient.SqlConnection
        Conn = New SqlClient.SqlConnection(MDI.DBConnectionString)
        Try
            Cursor.Current = Cursors.WaitCursor
            cmd.Connection = Conn
            Conn.Open()

            ' Old rows are removed before the column count is set, so rows from another assembly
            ' never remain.
            dgComponent.Rows.Clear()
            dgComponent.ColumnCount = 6
            dgComponent.AllowUserToDeleteRows = False
            dgComponent.AllowUserToOrderColumns = False
            dgComponent.AllowUserToAddRows = False

            dgComponent.Columns(0).HeaderText = "ID"
            dgComponent.Columns(0).SortMode = DataGridViewColumnSortMode.Automatic
            dgComponent.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgComponent.Columns(0).Visible = False

            dgComponent.Columns(1).HeaderText = "Component ID"
            dgComponent.Columns(1).SortMode = DataGridViewColumnSortMode.Automatic
            dgComponent.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgComponent.Columns(1).Visible = False

            dgComponent.Columns(2).HeaderText = "Component"
            dgComponent.Columns(2).SortMode = DataGridViewColumnSortMode.Automatic
            dgComponent.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgComponent.Columns(2).ReadOnly = True

            dgComponent.Columns(3).HeaderText = "Quantity"
            dgComponent.Columns(3).SortMode = DataGridViewColumnSortMode.Automatic
            dgComponent.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgComponent.Columns(3).ReadOnly = True
            ' N3 shows quantities with three decimals, matching the "0.000" format used when a row
            ' is loaded for editing.
            dgComponent.Columns(3).DefaultCellStyle.Format = "N3"

            dgComponent.Columns(4).HeaderText = "Entered"
            dgComponent.Columns(4).SortMode = DataGridViewColumnSortMode.Automatic
            dgComponent.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgComponent.Columns(4).ReadOnly = True

            dgComponent.Columns(5).HeaderText = "Edited"
            dgComponent.Columns(5).SortMode = DataGridViewColumnSortMode.Automatic
            dgComponent.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgComponent.Columns(5).ReadOnly = True

            dgComponent.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            dgComponent.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            dgComponent.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            ' The LEFT JOIN keeps link rows whose component row is missing, and in that case the
            ' name comes back empty. Rows are ordered by component name.
            sql = "Select AssemblyComponentLink.ID,Component.ID As ComponentID,Component.Name As ComponentName,AssemblyComponentLink.Qty As ComponentQty,AssemblyComponentLink.EnteredBy,AssemblyComponentLink.EnteredDate,AssemblyComponentLink.EditedBy,AssemblyComponentLink.EditedDate
                    FROM AssemblyComponentLink LEFT JOIN Component ON AssemblyComponentLink.ComponentID=Component.ID WHERE AssemblyComponentLink.AssemblyID=@AssemblyID
                    ORDER BY Component.Name"

            cmd.CommandText = sql
            ' The assembly ID is taken from the text box as a BigInt parameter, so txtID must
            ' already hold the loaded ID.
            cmd.Parameters.Add(New SqlClient.SqlParameter("@AssemblyID", SqlDbType.BigInt)).Value = txtID.Text
            Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
            While dr.Read = True
                Dim i As Long = dgComponent.Rows.Add()
                dgComponent.Rows.Item(i).Cells(0).Value = dr.Item("ID")
                dgComponent.Rows.Item(i).Cells(1).Value = dr.Item("ComponentID")
                dgComponent.Rows.Item(i).Cells(2).Value = dr.Item("ComponentName")
                dgComponent.Rows.Item(i).Cells(3).Value = dr.Item("ComponentQty")
                ' The user and date are joined with " - " into a single display cell.
                dgComponent.Rows.Item(i).Cells(4).Value = dr.Item("EnteredBy") & " - " & dr.Item("EnteredDate")
                dgComponent.Rows.Item(i).Cells(5).Value = dr.Item("EditedBy") & " - " & dr.Item("EditedDate")
            End While
            ' Resized after filling so the widths fit the loaded values.
            dgComponent.AutoResizeColumns()
            dr.Close()
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            Conn.Close()
        End Try
    End Sub
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Using confirm As New YesNoPrompt
            confirm.ShowDialog("Confirm Deletion", "Are you sure you want to delete this Item?", Nothing)
            If Not confirm.choice Then Return
        End Using
        If Assembly.Delete(txtID.Text) = False Then
            MessageBox.Show("This Item cannot be deleted because it is used by one or more Master Kit.", "Cannot Delete", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        Else
            ClearForm()
            _Assembly = New Assembly
            LoadItems()
        End If
    End Sub


    Private Sub FormEntryEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Left = 0
        Me.Top = 0
        LoadItems()
        LoadComponents()
        LoadLocations()
        LoadVendors()
        UpdatePerPermissions(User.current.GeneratePermissionFunc)
    End Sub

    Public Sub UpdatePerPermissions(ByVal permFunc As Func(Of String, Boolean))
        btnDelete.Enabled = permFunc.Invoke("Assembly Delete")
        btnDeleteComponent.Enabled = permFunc.Invoke("Assembly Delete")
        btnDeleteVendor.Enabled = permFunc.Invoke("Raw Material Delete")
        btnCostDelete.Enabled = permFunc.Invoke("Raw Material Delete")
    End Sub

    Private Sub cmbItem_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbItem.SelectedIndexChanged
        ClearForm()
        If cmbItem.SelectedIndex >= 0 Then
            If CType(cmbItem.SelectedItem, ListItem).ID.ToString <> "" Then
                LoadById(CType(cmbItem.SelectedItem, ListItem).ID.ToString)
            End If
        End If
    End Sub

    Private Sub txtName_TextChanged(sender As Object, e As EventArgs) Handles txtName.TextChanged
        Validator.SetError(txtName, If(txtName.Text.Length = 0, "required", Nothing))
        btnSave.Enabled = Not Validator.HasErrors
    End Sub

    ''' <summary>
    ''' A header click arrives with RowIndex -1 and only clears the component panel. A data row
    ''' copies its hidden link ID, component ID and quantity into the edit controls, so the next
    ''' save updates that link.
    ''' </summary>
    Private Sub dgComponent_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgComponent.CellClick
        'Load selected component into form for editing
        If e.RowIndex >= 0 Then
            Dim selectedRow As DataGridViewRow = dgComponent.Rows(e.RowIndex)
            txtComponentLinkID.Text = selectedRow.Cells(0).Value
            ' Resetting first means the previous component does not stay selected if the lookup
            ' below selects nothing, for example when the component is inactive or filtered out by
            ' the search.
            cmbComponent.SelectedIndex = -1
            LoadItemInCombo(cmbComponent, selectedRow.Cells(1).Value, True)
            ' Formats to three decimals. For example, 2.5 becomes "2.500".
            txtComponentQty.Text = Format(selectedRow.Cells(3).Value, "0.000")
        Else
            ClearComponent()
        End If
    End Sub

    ''' <summary>
    ''' Runs only when a component is chosen, a quantity is entered and the assembly has an ID.
    ''' Otherwise it silently does nothing. A single command object carries both the duplicate count
    ''' and the write batch, and parameters added for the count stay in place for the batch.
    ''' </summary>
    Private Sub btnSaveComponent_Click(sender As System.Object, e As System.EventArgs) Handles btnSaveComponent.Click
        Try
            If cmbComponent.Text <> "" And txtComponentQty.Text <> "" And txtID.Text <> "" Then
                Using Conn As New SqlClient.SqlConnection(MDI.DBConnectionString)
                    Conn.Open()
                    Dim cmd As New SqlClient.SqlCommand("", Conn)
                    Dim sql As String

                    ' Counts other links from this assembly to the same component, leaving out the
                    ' row being edited. For example, editing link 12 to component 5 while link 14
                    ' already uses component 5 gives a count of 1 and is refused. Re-saving link
                    ' 12 with its own component gives 0.
                    sql = "SELECT ISNULL(COUNT(ID),0) FROM AssemblyComponentLink WHERE AssemblyID=@AssemblyID2 AND ComponentID=@ComponentID AND ID<>@ID"
                    ' SqlClient binds these names, added without the @ prefix, to the @-prefixed
                    ' placeholders in the SQL.
                    cmd.Parameters.AddWithValue("ComponentID", CType(cmbComponent.SelectedItem, ListItem).ID.ToString)
                    ' A separate name keeps this from clashing with the AssemblyID parameter added
                    ' below for the insert.
                    cmd.Parameters.AddWithValue("AssemblyID2", GetValue(txtID.Text))
                    cmd.Parameters.AddWithValue("ID", GetValue(txtComponentLinkID.Text))

                    cmd.CommandText = sql
                    Dim ii As Double = GetValue(cmd.ExecuteScalar)
                    ' Any count above zero means a duplicate, and nothing is written.
                    If ii > 0 Then
                        MsgBox("This Component already exists for this Assembly.", MsgBoxStyle.OkOnly, "Already Exists")
                    Else
                        ' Updates the link matching @ID. If no row matched, because the link ID
                        ' was blank or stale, a new link is inserted with both the entered and
                        ' edited stamps set to now and the current user. The update also rewrites
                        ' ComponentID, so an existing link can be moved to another component.
                        sql = "UPDATE AssemblyComponentLink SET ComponentID=@ComponentID,Qty=@Qty,EditedDate=GETDATE(),EditedBy=@EditedBy WHERE ID=@ID;
                            IF @@ROWCOUNT > 0 BEGIN
                                SELECT @ID;
                            END
                            ELSE BEGIN
                                INSERT INTO AssemblyComponentLink (AssemblyID,ComponentID,Qty,EnteredDate,EnteredBy,EditedDate,EditedBy) VALUES(@AssemblyID,@ComponentID,@Qty,GETDATE(),@EditedBy,GETDATE(),@EditedBy);
                                SELECT @@IDENTITY;
                            END"
                        ' Added only here because only the insert branch uses it.
                        cmd.Parameters.AddWithValue("AssemblyID", txtID.Text)
                        cmd.Parameters.AddWithValue("Qty", GetValue(txtComponentQty.Text))
                        cmd.Parameters.AddWithValue("EditedBy", MDI.CURRENTUSER)

                        cmd.CommandText = sql
                        ' ExecuteNonQuery discards the SELECT that ends each branch. The new or
                        ' updated row appears through the grid refresh below.
                        cmd.ExecuteNonQuery()
                    End If
                End Using
                ' Clears the panel and refreshes after both a write and a rejected duplicate, as
                ' long as the inputs were present.
                ClearComponent()
                RefreshGridViewComponent()
            End If
        Catch ex As Exception
            Me.HandleException("Error saving Assembly Component.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the selected component link by its ID.
    ''' </summary>
    Private Sub btnDeleteComponent_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteComponent.Click
        Try
            If txtComponentLinkID.Text <> "" Then
                Using Conn As New SqlClient.SqlConnection(MDI.DBConnectionString)
                    Conn.Open()
                    Dim cmd As New SqlClient.SqlCommand("", Conn)
                    Dim sql As String

                    sql = "DELETE FROM AssemblyComponentLink WHERE ID=@ID"
                    cmd.Parameters.AddWithValue("ID", GetValue(txtComponentLinkID.Text))

                    cmd.CommandText = sql
                    cmd.ExecuteNonQuery()
                End Using
            End If
            ' Runs even when no link was selected, so the button also resets the panel and reloads
            ' the grid.
            ClearComponent()
            RefreshGridViewComponent()
        Catch ex As Exception
            Me.HandleException("Error deleting Assembly Component.", ex)
        End Try
    End Sub

    Private Sub btnNewComponent_Click(sender As System.Object, e As System.EventArgs) Handles btnNewComponent.Click
        ClearComponent()
    End Sub

    ''' <summary>
    ''' Nine fixed columns, with 0 (link ID), 1 (location ID) and 3 (vendor ID) hidden.
    ''' dgVendors_CellClick reads cells 0, 1, 3, 5 and 6 by position. Rows are ordered by location
    ''' name and then vendor name.
    ''' </summary>
    Private Sub RefreshGridViewVendor()
        Dim sql As String
        Dim cmd As New SqlClient.SqlCommand
        Dim Conn As SqlClient.SqlConnection
        Conn = New SqlClient.SqlConnection(MDI.DBConnectionString)
        Try
            Cursor.Current = Cursors.WaitCursor
            cmd.Connection = Conn
            Conn.Open()

            dgVendor.Rows.Clear()
            dgVendor.ColumnCount = 9
            dgVendor.AllowUserToDeleteRows = False
            dgVendor.AllowUserToOrderColumns = False
            dgVendor.AllowUserToAddRows = False

            dgVendor.Columns(0).HeaderText = "ID"
            dgVendor.Columns(0).SortMode = DataGridViewColumnSortMode.Automatic
            dgVendor.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgVendor.Columns(0).Visible = False

            dgVendor.Columns(1).HeaderText = "Location ID"
            dgVendor.Columns(1).SortMode = DataGridViewColumnSortMode.Automatic
            dgVendor.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgVendor.Columns(1).Visible = False

            dgVendor.Columns(2).HeaderText = "Location"
            dgVendor.Columns(2).SortMode = DataGridViewColumnSortMode.Automatic
            dgVendor.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgVendor.Columns(2).ReadOnly = True

            dgVendor.Columns(3).HeaderText = "Vendor ID"
            dgVendor.Columns(3).SortMode = DataGridViewColumnSortMode.Automatic
            dgVendor.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgVendor.Columns(3).Visible = False

            dgVendor.Columns(4).HeaderText = "Vendor"
            dgVendor.Columns(4).SortMode = DataGridViewColumnSortMode.Automatic
            dgVendor.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgVendor.Columns(4).ReadOnly = True

            dgVendor.Columns(5).HeaderText = "Price"
            dgVendor.Columns(5).SortMode = DataGridViewColumnSortMode.Automatic
            dgVendor.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgVendor.Columns(5).ReadOnly = True
            ' Prices show four decimals, matching the "0.0000" format used when a row is loaded
            ' for editing.
            dgVendor.Columns(5).DefaultCellStyle.Format = "N4"

            dgVendor.Columns(6).HeaderText = "Preferred"
            dgVendor.Columns(6).SortMode = DataGridViewColumnSortMode.Automatic
            dgVendor.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgVendor.Columns(6).ReadOnly = True

            dgVendor.Columns(7).HeaderText = "Entered"
            dgVendor.Columns(7).SortMode = DataGridViewColumnSortMode.Automatic
            dgVendor.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgVendor.Columns(7).ReadOnly = True

            dgVendor.Columns(8).HeaderText = "Edited"
            dgVendor.Columns(8).SortMode = DataGridViewColumnSortMode.Automatic
            dgVendor.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgVendor.Columns(8).ReadOnly = True

            dgVendor.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            dgVendor.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            dgVendor.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            ' Two LEFT JOINs keep a link row even when its vendor or location row is missing.
            sql = "SELECT AssemblyBuyVendorLink.ID,Vendor.ID AS VendorID,Vendor.Name AS VendorName,Location.ID AS LocationID,Location.Name AS LocationName,AssemblyBuyVendorLink.Cost,AssemblyBuyVendorLink.Preferred,AssemblyBuyVendorLink.EnteredBy,AssemblyBuyVendorLink.EnteredDate,AssemblyBuyVendorLink.EditedBy,AssemblyBuyVendorLink.EditedDate
                    FROM AssemblyBuyVendorLink LEFT JOIN Vendor ON AssemblyBuyVendorLink.VendorID=Vendor.ID LEFT JOIN Location ON AssemblyBuyVendorLink.LocationID=Location.ID WHERE AssemblyBuyVendorLink.AssemblyID=@AssemblyID
                    ORDER BY Location.Name,Vendor.Name"

            cmd.CommandText = sql
            cmd.Parameters.Add(New SqlClient.SqlParameter("@AssemblyID", SqlDbType.BigInt)).Value = txtID.Text
            Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
            While dr.Read = True
                Dim i As Long = dgVendor.Rows.Add()
                dgVendor.Rows.Item(i).Cells(0).Value = dr.Item("ID")
                dgVendor.Rows.Item(i).Cells(1).Value = dr.Item("LocationID")
                dgVendor.Rows.Item(i).Cells(2).Value = dr.Item("LocationName")
                dgVendor.Rows.Item(i).Cells(3).Value = dr.Item("VendorID")
                dgVendor.Rows.Item(i).Cells(4).Value = dr.Item("VendorName")
                dgVendor.Rows.Item(i).Cells(5).Value = dr.Item("Cost")
                ' The raw Preferred value is stored, and the cell click handler assigns it
                ' straight to the check box.
                dgVendor.Rows.Item(i).Cells(6).Value = dr.Item("Preferred")
                dgVendor.Rows.Item(i).Cells(7).Value = dr.Item("EnteredBy") & " - " & dr.Item("EnteredDate")
                dgVendor.Rows.Item(i).Cells(8).Value = dr.Item("EditedBy") & " - " & dr.Item("EditedDate")
            End While
            dgVendor.AutoResizeColumns()
            dr.Close()
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            Conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' A header click clears the vendor panel. A data row copies the link ID, location, vendor,
    ''' price and preferred flag into the edit controls.
    ''' </summary>
    Private Sub dgVendors_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgVendor.CellClick
        'Load selected vendor into form for editing
        If e.RowIndex >= 0 Then
            Dim selectedRow As DataGridViewRow = dgVendor.Rows(e.RowIndex)
            txtVendorLinkID.Text = selectedRow.Cells(0).Value
            LoadItemInCombo(cmbLocationVendor, selectedRow.Cells(1).Value, True)
            LoadItemInCombo(cmbVendor, selectedRow.Cells(3).Value, True)
            ' Formats to four decimals. For example, 12.5 becomes "12.5000".
            txtVendorPrice.Text = Format(selectedRow.Cells(5).Value, "0.0000")
            chkVendorPreferred.Checked = selectedRow.Cells(6).Value
        Else
            ClearVendor()
        End If
    End Sub

    ''' <summary>
    ''' Saves one vendor link, identified by location, vendor and assembly. After the duplicate
    ''' count, a single batch writes audit rows, optionally clears the other preferred flags, and
    ''' then updates or inserts. Statement order in the batch matters.
    ''' </summary>
    Private Sub btnSaveVendor_Click(sender As System.Object, e As System.EventArgs) Handles btnSaveVendor.Click
        Try
            If cmbLocationVendor.Text <> "" And cmbVendor.Text <> "" And txtVendorPrice.Text <> "" And txtID.Text <> "" Then
                Using Conn As New SqlClient.SqlConnection(MDI.DBConnectionString)
                    Conn.Open()
                    Dim cmd As New SqlClient.SqlCommand("", Conn)
                    Dim sql As String

                    ' Counts other links from this assembly with the same location and vendor,
                    ' leaving out the row being edited, so a pair can appear only once per
                    ' assembly.
                    sql = "SELECT ISNULL(COUNT(ID),0) FROM AssemblyBuyVendorLink WHERE LocationID=@LocationID AND VendorID=@VendorID AND AssemblyID=@AssemblyID AND ID<>@ID"
                    cmd.Parameters.AddWithValue("VendorID", CType(cmbVendor.SelectedItem, ListItem).ID.ToString)
                    cmd.Parameters.AddWithValue("LocationID", CType(cmbLocationVendor.SelectedItem, ListItem).ID.ToString)
                    cmd.Parameters.AddWithValue("ID", GetValue(txtVendorLinkID.Text))
                    ' One AssemblyID parameter serves both the count and the insert, so no second
                    ' name is needed here.
                    cmd.Parameters.AddWithValue("AssemblyID", txtID.Text)
                    cmd.CommandText = sql
                    Dim ii As Double = GetValue(cmd.ExecuteScalar)
                    If ii > 0 Then
                        MsgBox("This Location/Vendor already exists for this Assembly Item.", MsgBoxStyle.OkOnly, "Already Exists")
                    Else
                        sql = ""
                        ' Runs before any update so OldValue is the stored value. Each SELECT
                        ' returns a row only when the stored value differs and the ID matches, so
                        ' a new link or an unchanged field logs nothing. For example, a cost
                        ' change from 10 to 12 with the same flag logs one Cost row, old 10, new
                        ' 12.
                        sql &= "INSERT INTO EditLog (EditDate, EditBy, Item, FieldName, ItemID, OldValue, NewValue)
                                SELECT GETDATE(),@EditedBy,'Assembly Vendor','Cost',ID,Cost,@Cost FROM AssemblyBuyVendorLink WHERE Cost<>@Cost AND ID=@ID
                                UNION
                                SELECT GETDATE(),@EditedBy,'Assembly Vendor','Preferred',ID,Preferred,@Preferred FROM AssemblyBuyVendorLink WHERE Preferred<>@Preferred AND ID=@ID;"

                        ' When the saved row is preferred, every vendor row of this assembly at
                        ' that location is cleared first, so only the saved row is left preferred
                        ' there. It runs after the audit inserts, so a row that stays preferred is
                        ' not logged as changed.
                        If chkVendorPreferred.Checked = True Then
                            sql &= "UPDATE AssemblyBuyVendorLink SET Preferred=0 WHERE LocationID=@LocationID AND AssemblyID=@AssemblyID;"
                        End If
                        ' The update rewrites only Cost, Preferred and the edit stamps. The
                        ' location and vendor chosen in the combos affect only the duplicate check
                        ' and a fresh insert.
                        sql &= "UPDATE AssemblyBuyVendorLink SET Cost=@Cost,Preferred=@Preferred,EditedDate=GETDATE(),EditedBy=@EditedBy WHERE ID=@ID;
                            IF @@ROWCOUNT > 0 BEGIN
                                SELECT @ID;
                            END
                            ELSE BEGIN
                                INSERT INTO AssemblyBuyVendorLink (AssemblyID,LocationID,VendorID,Cost,Preferred,EnteredDate,EnteredBy,EditedDate,EditedBy) VALUES(@AssemblyID,@LocationID,@VendorID,@Cost,@Preferred,GETDATE(),@EditedBy,GETDATE(),@EditedBy);
                                SELECT @@IDENTITY;
                            END"
                        cmd.Parameters.AddWithValue("Cost", GetValue(txtVendorPrice.Text))
                        ' The check box value is sent as a Boolean for both the comparison and the
                        ' write.
                        cmd.Parameters.AddWithValue("Preferred", chkVendorPreferred.Checked)
                        cmd.Parameters.AddWithValue("EditedBy", MDI.CURRENTUSER)

                        cmd.CommandText = sql
                        cmd.ExecuteNonQuery()
                    End If
                End Using
                ClearVendor()
                RefreshGridViewVendor()
            End If
        Catch ex As Exception
            Me.HandleException("Error saving Assembly Vendor.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes a DELETED audit row with empty old and new values, then removes the link, in one
    ''' batch on one connection. The panel is cleared and the grid reloaded whether or not a link
    ''' was selected.
    ''' </summary>
    Private Sub btnDeleteVendor_Click(sender As System.Object, e As System.EventArgs) Handles btnDeleteVendor.Click
        Try
            If txtVendorLinkID.Text <> "" Then
                Using Conn As New SqlClient.SqlConnection(MDI.DBConnectionString)
                    Conn.Open()
                    Dim cmd As New SqlClient.SqlCommand("", Conn)
                    Dim sql As String

                    sql = "INSERT INTO EditLog (EditDate, EditBy, Item, FieldName, ItemID, OldValue, NewValue) VALUES (GETDATE(),@EditedBy,'Assembly Vendor','DELETED',@ID,'','');"
                    sql &= "DELETE FROM AssemblyBuyVendorLink WHERE ID=@ID"
                    cmd.Parameters.AddWithValue("ID", GetValue(txtVendorLinkID.Text))
                    cmd.Parameters.AddWithValue("EditedBy", MDI.CURRENTUSER)

                    cmd.CommandText = sql
                    cmd.ExecuteNonQuery()
                End Using
            End If
            ClearVendor()
            RefreshGridViewVendor()
        Catch ex As Exception
            Me.HandleException("Error deleting Assembly Vendor.", ex)
        End Try
    End Sub

    Private Sub btnVendorNew_Click(sender As System.Object, e As System.EventArgs) Handles btnVendorNew.Click
        ClearVendor()
    End Sub

    ''' <summary>
    ''' Eleven fixed columns, with 0 (cost row ID) and 1 (location ID) hidden. dgCost_CellClick
    ''' reads cells 0, 1 and 3 by position. This form edits only Buy Cost, and the make-option
    ''' columns show stored values as they are.
    ''' </summary>
    Private Sub RefreshGridViewCost()
        Dim sql As String
        Dim cmd As New SqlClient.SqlCommand
        Dim Conn As SqlClient.SqlConnection
        Conn = New SqlClient.SqlConnection(MDI.DBConnectionString)
        Try
            Cursor.Current = Cursors.WaitCursor
            cmd.Connection = Conn
            Conn.Open()

            dgCost.Rows.Clear()
            dgCost.ColumnCount = 11
            dgCost.AllowUserToDeleteRows = False
            dgCost.AllowUserToOrderColumns = False
            dgCost.AllowUserToAddRows = False

            dgCost.Columns(0).HeaderText = "ID"
            dgCost.Columns(0).SortMode = DataGridViewColumnSortMode.Automatic
            dgCost.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgCost.Columns(0).Visible = False

            dgCost.Columns(1).HeaderText = "Location ID"
            dgCost.Columns(1).SortMode = DataGridViewColumnSortMode.Automatic
            dgCost.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgCost.Columns(1).Visible = False

            dgCost.Columns(2).HeaderText = "Location"
            dgCost.Columns(2).SortMode = DataGridViewColumnSortMode.Automatic
            dgCost.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgCost.Columns(2).ReadOnly = True

            dgCost.Columns(3).HeaderText = "Buy Cost"
            dgCost.Columns(3).SortMode = DataGridViewColumnSortMode.Automatic
            dgCost.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgCost.Columns(3).DefaultCellStyle.Format = "N4"
            dgCost.Columns(3).ReadOnly = True

            dgCost.Columns(4).HeaderText = "Make Option Total Cost"
            dgCost.Columns(4).SortMode = DataGridViewColumnSortMode.Automatic
            dgCost.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgCost.Columns(4).ReadOnly = True
            dgCost.Columns(4).DefaultCellStyle.Format = "N4"

            dgCost.Columns(5).HeaderText = "Make Option Material Cost"
            dgCost.Columns(5).SortMode = DataGridViewColumnSortMode.Automatic
            dgCost.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgCost.Columns(5).ReadOnly = True
            dgCost.Columns(5).DefaultCellStyle.Format = "N4"

            dgCost.Columns(6).HeaderText = "Make Option Material OH"
            dgCost.Columns(6).SortMode = DataGridViewColumnSortMode.Automatic
            dgCost.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgCost.Columns(6).ReadOnly = True
            dgCost.Columns(6).DefaultCellStyle.Format = "N4"

            dgCost.Columns(7).HeaderText = "Make Option Labor Cost"
            dgCost.Columns(7).SortMode = DataGridViewColumnSortMode.Automatic
            dgCost.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgCost.Columns(7).ReadOnly = True
            dgCost.Columns(7).DefaultCellStyle.Format = "N4"

            dgCost.Columns(8).HeaderText = "Make Option Labor OH"
            dgCost.Columns(8).SortMode = DataGridViewColumnSortMode.Automatic
            dgCost.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgCost.Columns(8).ReadOnly = True
            dgCost.Columns(8).DefaultCellStyle.Format = "N4"

            dgCost.Columns(9).HeaderText = "Entered"
            dgCost.Columns(9).SortMode = DataGridViewColumnSortMode.Automatic
            dgCost.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgCost.Columns(9).ReadOnly = True

            dgCost.Columns(10).HeaderText = "Edited"
            dgCost.Columns(10).SortMode = DataGridViewColumnSortMode.Automatic
            dgCost.Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgCost.Columns(10).ReadOnly = True

            dgCost.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            dgCost.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            dgCost.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            ' ISNULL turns missing cost values into 0, so a row saved only with a buy cost shows
            ' 0.0000 in the make-option columns.
            sql = "SELECT AssemblyCost.ID,Location.ID AS LocationID,Location.Name AS LocationName,ISNULL(AssemblyCost.BuyCost,0) AS BuyCost,ISNULL(AssemblyCost.TotalCost,0) AS TotalCost,ISNULL(AssemblyCost.MaterialCost,0) AS MaterialCost,ISNULL(AssemblyCost.MaterialOHCost,0) AS MaterialOHCost,ISNULL(AssemblyCost.LaborCost,0) AS LaborCost,ISNULL(AssemblyCost.LaborOHCost,0) AS LaborOHCost,AssemblyCost.EnteredBy,AssemblyCost.EnteredDate,AssemblyCost.EditedBy,AssemblyCost.EditedDate
                    FROM AssemblyCost LEFT JOIN Location ON AssemblyCost.LocationID=Location.ID WHERE AssemblyCost.AssemblyID=@AssemblyID
                    ORDER BY Location.Name"

            cmd.CommandText = sql
            cmd.Parameters.Add(New SqlClient.SqlParameter("@AssemblyID", SqlDbType.BigInt)).Value = txtID.Text
            Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
            While dr.Read = True
                Dim i As Long = dgCost.Rows.Add()
                dgCost.Rows.Item(i).Cells(0).Value = dr.Item("ID")
                dgCost.Rows.Item(i).Cells(1).Value = dr.Item("LocationID")
                dgCost.Rows.Item(i).Cells(2).Value = dr.Item("LocationName")
                dgCost.Rows.Item(i).Cells(3).Value = dr.Item("BuyCost")
                dgCost.Rows.Item(i).Cells(4).Value = dr.Item("TotalCost")
                dgCost.Rows.Item(i).Cells(5).Value = dr.Item("MaterialCost")
                dgCost.Rows.Item(i).Cells(6).Value = dr.Item("MaterialOHCost")
                dgCost.Rows.Item(i).Cells(7).Value = dr.Item("LaborCost")
                dgCost.Rows.Item(i).Cells(8).Value = dr.Item("LaborOHCost")
                dgCost.Rows.Item(i).Cells(9).Value = dr.Item("EnteredBy") & " - " & dr.Item("EnteredDate")
                dgCost.Rows.Item(i).Cells(10).Value = dr.Item("EditedBy") & " - " & dr.Item("EditedDate")
            End While
            dgCost.AutoResizeColumns()
            dr.Close()
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            Conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' A header click clears the cost panel. A data row copies its ID, location and Buy Cost (cell
    ''' 3) into the edit controls.
    ''' </summary>
    Private Sub dgCost_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgCost.CellClick
        'Load selected cost into form for editing
        If e.RowIndex >= 0 Then
            Dim selectedRow As DataGridViewRow = dgCost.Rows(e.RowIndex)
            txtCostID.Text = selectedRow.Cells(0).Value
            LoadItemInCombo(cmbLocation, selectedRow.Cells(1).Value, True)
            ' Formats to four decimals to match the N4 grid display.
            txtStandardCost.Text = Format(selectedRow.Cells(3).Value, "0.0000")
        Else
            ClearCost()
        End If
    End Sub

    ''' <summary>
    ''' Allows one cost row per location per assembly. Requires a location, a cost value and a saved
    ''' assembly, and otherwise does nothing.
    ''' </summary>
    Private Sub btnSaveCost_Click(sender As System.Object, e As System.EventArgs) Handles btnCostSave.Click
        Try
            If cmbLocation.Text <> "" And txtStandardCost.Text <> "" And txtID.Text <> "" Then
                Using Conn As New SqlClient.SqlConnection(MDI.DBConnectionString)
                    Conn.Open()
                    Dim cmd As New SqlClient.SqlCommand("", Conn)
                    Dim sql As String

                    ' Counts other cost rows from this assembly at the same location, leaving out
                    ' the row being edited.
                    sql = "SELECT ISNULL(COUNT(ID),0) FROM AssemblyCost WHERE LocationID=@LocationID AND AssemblyCost.AssemblyID=@AssemblyID AND ID<>@ID"
                    cmd.Parameters.AddWithValue("LocationID", CType(cmbLocation.SelectedItem, ListItem).ID.ToString)
                    cmd.Parameters.AddWithValue("ID", GetValue(txtCostID.Text))
                    cmd.Parameters.AddWithValue("AssemblyID", txtID.Text)
                    cmd.CommandText = sql
                    Dim ii As Double = GetValue(cmd.ExecuteScalar)
                    If ii > 0 Then
                        MsgBox("This Location already exists for this Assembly Costing.", MsgBoxStyle.OkOnly, "Already Exists")
                    Else
                        ' Logged before the update so OldValue is the stored buy cost. Nothing is
                        ' logged for a new row or an unchanged value.
                        sql = "INSERT INTO EditLog (EditDate, EditBy, Item, FieldName, ItemID, OldValue, NewValue)
                                SELECT GETDATE(),@EditedBy,'Assembly Cost','Buy Cost',ID,BuyCost,@StandardCost FROM AssemblyCost WHERE BuyCost<>@StandardCost AND ID=@ID;"
                        ' Only BuyCost and the edit stamps change on update, and the location of
                        ' an existing row is left as stored. An insert fills BuyCost alone among
                        ' the cost columns.
                        sql &= "UPDATE AssemblyCost SET BuyCost=@StandardCost,EditedDate=GETDATE(),EditedBy=@EditedBy WHERE ID=@ID;
                            IF @@ROWCOUNT > 0 BEGIN
                                SELECT @ID;
                            END
                            ELSE BEGIN
                                INSERT INTO AssemblyCost (AssemblyID,LocationID,BuyCost,EnteredDate,EnteredBy,EditedDate,EditedBy) VALUES(@AssemblyID,@LocationID,@StandardCost,GETDATE(),@EditedBy,GETDATE(),@EditedBy);
                                SELECT @@IDENTITY;
                            END"
                        cmd.Parameters.AddWithValue("StandardCost", GetValue(txtStandardCost.Text))
                        cmd.Parameters.AddWithValue("EditedBy", MDI.CURRENTUSER)

                        cmd.CommandText = sql
                        cmd.ExecuteNonQuery()
                    End If
                End Using
                ClearCost()
                RefreshGridViewCost()
            End If
        Catch ex As Exception
            Me.HandleException("Error saving Assembly Costs.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes a DELETED audit row and then removes the cost row in a single batch.
    ''' </summary>
    Private Sub btnDeleteCost_Click(sender As System.Object, e As System.EventArgs) Handles btnCostDelete.Click
        Try
            If txtCostID.Text <> "" Then
                Using Conn As New SqlClient.SqlConnection(MDI.DBConnectionString)
                    Conn.Open()
                    Dim cmd As New SqlClient.SqlCommand("", Conn)
                    Dim sql As String

                    sql = "INSERT INTO EditLog (EditDate, EditBy, Item, FieldName, ItemID, OldValue, NewValue) VALUES (GETDATE(),@EditedBy,'Assembly Cost','DELETED',@ID,'','');"
                    sql &= "DELETE FROM AssemblyCost WHERE ID=@ID"
                    cmd.Parameters.AddWithValue("ID", GetValue(txtCostID.Text))
                    cmd.Parameters.AddWithValue("EditedBy", MDI.CURRENTUSER)

                    cmd.CommandText = sql
                    cmd.ExecuteNonQuery()
                End Using
            End If
            ' Clears and reloads even when nothing was selected.
            ClearCost()
            RefreshGridViewCost()
        Catch ex As Exception
            Me.HandleException("Error deleting Assembly Cost.", ex)
        End Try
    End Sub

    Private Sub btnNewCost_Click(sender As System.Object, e As System.EventArgs) Handles btnCostNew.Click
        ClearCost()
    End Sub

    ''' <summary>
    ''' Reloads the component list using the current search text. The reload clears the combo first,
    ''' so any chosen component is deselected.
    ''' </summary>
    Private Sub btnSearch_Click(sender As System.Object, e As System.EventArgs) Handles btnSearch.Click
        LoadComponents()
    End Sub
End Class
