Imports System.Data.SqlClient

''' <summary>
''' Edits one Component's own fields through a Component object. Its operation links
''' (ComponentOperationLink) are edited directly in SQL, and its per-location costs (ComponentCost)
''' are only displayed. txtID is the key that ties the grids and the operation saves to the loaded
''' record.
''' </summary>
Public Class ComponentEntryEdit
    ''' <summary>
    ''' The record being edited. It is replaced on New, on each load and after a delete. ClearForm
    ''' never resets it, so the callers that clear the form also assign a new Component.
    ''' </summary>
    Private _Component As New Component
    Private _monitor As New SaveMonitor(Me, Nothing)

    ''' <summary>
    ''' Fills the picker with every component, both active and inactive, using the shared
    ''' MDI.DBConn, which the Finally closes. An error is shown raw, and the picker may then be left
    ''' partly filled.
    ''' </summary>
    Private Sub LoadItems()
        Dim cmd As New SqlCommand
        Try
            cmbItem.Items.Clear()
            cmd.Connection = MDI.DBConn
            OpenDBConnection()
            cmd.CommandText = "SELECT ID,Name FROM Component ORDER BY Name"
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read()
                ' cmbItem_SelectedIndexChanged later reads the ID back from the selected ListItem
                ' to load that record.
                cmbItem.Items.Add(New ListItem(dr("ID"), dr("Name")))
            End While
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNew.Click
        ClearForm()
        _Component = New Component
        ' If an item was selected, this raises cmbItem_SelectedIndexChanged. That handler clears
        ' the form again and then stops at its negative-index check, so nothing is loaded.
        cmbItem.SelectedIndex = -1
        txtName.Focus()
    End Sub

    ''' <summary>
    ''' Resets only the input fields and both grids. It leaves the picker, the lookup lists and
    ''' _Component unchanged.
    ''' </summary>
    Private Sub ClearForm()
        txtID.Text = ""
        txtName.Text = ""
        txtDescription.Text = ""
        cmbType.SelectedIndex = -1
        cmbRawMaterial.SelectedIndex = -1
        txtQty.Text = ""
        txtLength.Text = ""
        txtWidth.Text = ""
        txtThickness.Text = ""
        txtRouterProgramCode.Text = ""
        txtInstructions.Text = ""
        chkInActive.Checked = False
        txtEntered.Text = ""
        txtEdited.Text = ""
        ClearOperation()
        dgOperation.Rows.Clear()
        dgCost.Rows.Clear()
    End Sub

    ''' <summary>
    ''' The only rule is a non-empty name. A name of spaces passes because its length is not zero.
    ''' Save is also disabled whenever the rule fails.
    ''' </summary>
    Private Function _Validate() As Boolean
        Validator.Clear()
        If txtName.Text.Length = 0 Then Validator.SetError(txtName, "required")
        btnSave.Enabled = Not Validator.HasErrors
        Return Not Validator.HasErrors
    End Function

    ''' <summary>
    ''' Copies the form onto _Component before Save. GetValue converts the numeric boxes.
    ''' </summary>
    Private Sub _GetUserEdits()
        If _Component Is Nothing Then _Component = New Component
        With _Component
            .Name = txtName.Text
            .Description = txtDescription.Text
            ' When a combo has no selection, the object's existing TypeID or RawMaterialID is left
            ' unchanged. Emptying a combo therefore does not clear the stored value.
            If cmbType.SelectedIndex >= 0 Then .TypeID = CType(cmbType.SelectedItem, ListItem).ID
            If cmbRawMaterial.SelectedIndex >= 0 Then .RawMaterialID = CType(cmbRawMaterial.SelectedItem, ListItem).ID
            .Qty = GetValue(txtQty.Text)
            .Length = GetValue(txtLength.Text)
            .Width = GetValue(txtWidth.Text)
            .Thickness = GetValue(txtThickness.Text)
            .RouterProgramCode = txtRouterProgramCode.Text
            .Instructions = txtInstructions.Text
            .InActive = chkInActive.Checked
        End With
    End Sub

    ''' <summary>
    ''' Builds the Component for that ID and then shows it. Call it only after Load has filled the
    ''' lookup combos, because _FillData can select only entries already in them.
    ''' </summary>
    Public Sub LoadById(ByVal ID As Integer)
        _Component = New Component(ID)
        _FillData()
    End Sub

    Private Sub _FillData()
        With _Component
            ' Both grid queries and the operation save use this text as the component key, so it
            ' is set before the grids are refreshed below.
            txtID.Text = .id
            txtName.Text = .Name
            txtDescription.Text = .Description
            ' Clearing first means that if LoadItemInCombo selects nothing, the combo shows blank
            ' instead of keeping the previous record's choice. A raw material no longer active is
            ' not in the list, because LoadRawMaterials skips inactive ones.
            cmbType.SelectedIndex = -1
            LoadItemInCombo(cmbType, .TypeID, False)
            cmbRawMaterial.SelectedIndex = -1
            LoadItemInCombo(cmbRawMaterial, .RawMaterialID, False)
            txtQty.Text = .Qty
            txtLength.Text = .Length
            txtWidth.Text = .Width
            txtThickness.Text = .Thickness
            txtRouterProgramCode.Text = .RouterProgramCode
            txtInstructions.Text = .Instructions
            chkInActive.Checked = .InActive
            ' Shows the user and the date joined by " - ".
            txtEntered.Text = .enteredBy & " - " & .enteredDate
            txtEdited.Text = .editedBy & " - " & .editedDate
        End With
        ' Both grids are rebuilt from the database on every load. They are not filtered from rows
        ' already on screen.
        RefreshGridViewOperation()
        RefreshGridViewCost()
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        If Not _Validate() Then Exit Sub
        Try
            _GetUserEdits()
            ' When NameOK is False, nothing is saved and the user's edits stay on the form.
            If _Component.NameOK Then
                _Component.Save(MDI.CURRENTUSER)
                _monitor.SignalSave(btnSave)
                ' LoadItems comes first so the picker shows a new or renamed name. LoadById then
                ' re-reads the record by the id that Save leaves on the object, so the form and
                ' grids show stored values, including a new record's ID.
                LoadItems()
                LoadById(_Component.id)
            Else
                MessageBox.Show("This name is already in use.", "Cannot Save", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            End If
        Catch ex As Exception
            Me.HandleException("Error saving Component.", ex)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete.Click
        Using f As New YesNoPrompt()
            ' Nothing is deleted unless the user confirms, and the Using block disposes the prompt
            ' either way.
            f.ShowDialog("Confirm Deletion", "Are you sure you want to delete this Item?", Nothing)
            If Not f.choice Then Exit Sub
        End Using

        ' An unsaved new record has an empty txtID. Confirming then does nothing.
        If txtID.Text <> "" Then
            ' When Delete returns False, the record is kept and the form is unchanged. When it
            ' returns True, the form is cleared and the name disappears from the picker after
            ' LoadItems.
            If Not Component.Delete(CInt(txtID.Text)) Then
                MessageBox.Show("This Item cannot be deleted because it is used by one or more Assemblies.", "Cannot Delete", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Else
                ClearForm()
                _Component = New Component
                LoadItems()
            End If
        End If
    End Sub

    Private Sub FormEntryEdit_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.Left = 0
        Me.Top = 0
        ' The lookup lists are filled once per form load. Types, raw materials or operations added
        ' elsewhere appear only when the form is reopened.
        LoadItems()
        LoadTypes()
        LoadRawMaterials()
        LoadOperations()
        UpdatePerPermissions(User.current.GeneratePermissionFunc)
    End Sub

    ''' <summary>
    ''' Both delete buttons depend on the same "Component Delete" permission. The save buttons are
    ''' not gated here.
    ''' </summary>
    Public Sub UpdatePerPermissions(ByVal permFunc As Func(Of String, Boolean))
        btnDelete.Enabled = permFunc("Component Delete")
        btnDeleteOperation.Enabled = permFunc("Component Delete")
    End Sub

    Private Sub cmbItem_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbItem.SelectedIndexChanged
        ' Any change of selection clears the form first, so a record's fields never mix with the
        ' next one's.
        ClearForm()
        If cmbItem.SelectedIndex < 0 Then Exit Sub
        ' The ID goes through ToString and CInt, so it must be text that converts to an Integer.
        If CType(cmbItem.SelectedItem, ListItem).ID.ToString <> "" Then
            LoadById(CInt(CType(cmbItem.SelectedItem, ListItem).ID.ToString))
        End If
    End Sub

    Private Sub txtName_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtName.TextChanged
        ' Validates on each keystroke. Passing Nothing removes the error, and Save is re-enabled
        ' as soon as the name is non-empty.
        Validator.SetError(txtName, If(txtName.Text.Length <> 0, Nothing, "required"))
        btnSave.Enabled = Not Validator.HasErrors
    End Sub

    ''' <summary>
    ''' Lists all component types, inactive ones included. The raw material and operation lists
    ''' below show only rows with InActive=0.
    ''' </summary>
    Private Sub LoadTypes()
        Dim cmd As New SqlCommand
        Try
            cmbType.Items.Clear()
            cmd.Connection = MDI.DBConn
            OpenDBConnection()
            cmd.CommandText = "SELECT ID,Name FROM ComponentType ORDER BY Name"
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read()
                cmbType.Items.Add(New ListItem(dr("ID"), dr("Name")))
            End While
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub

    Private Sub LoadRawMaterials()
        Dim cmd As New SqlCommand
        Try
            cmbRawMaterial.Items.Clear()
            cmd.Connection = MDI.DBConn
            OpenDBConnection()
            cmd.CommandText = "SELECT ID,Name FROM RawMaterial WHERE InActive=0 ORDER BY Name"
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read()
                cmbRawMaterial.Items.Add(New ListItem(dr("ID"), dr("Name")))
            End While
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub

    Private Sub LoadOperations()
        Dim cmd As New SqlCommand
        Try
            cmbOperation.Items.Clear()
            cmd.Connection = MDI.DBConn
            OpenDBConnection()
            cmd.CommandText = "SELECT ID,Name FROM Operation WHERE InActive=0 ORDER BY Name"
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read()
                cmbOperation.Items.Add(New ListItem(dr("ID"), dr("Name")))
            End While
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub

    ''' <summary>
    ''' An empty link ID means the next operation save inserts a new link instead of updating one.
    ''' </summary>
    Private Sub ClearOperation()
        cmbOperation.SelectedIndex = -1
        txtOperationQty.Text = ""
        txtOperationLinkID.Text = ""
    End Sub

    ''' <summary>
    ''' Rebuilds the operations grid for the component in txtID on its own connection, separate from
    ''' MDI.DBConn. dgOperation_CellClick reads cells 0, 1 and 3 by index, so the column order here
    ''' must stay in step with it.
    ''' </summary>
    Private Sub RefreshGridViewOperation()
        Dim sql As String
        Dim cmd As New SqlCommand
        Dim Conn As SqlConnection
        Conn = New SqlConnection(MDI.DBConnectionString)
        Try
            Cursor.Current = Cursors.WaitCursor
            cmd.Connection = Conn
            Conn.Open()

            dgOperation.Rows.Clear()
            ' Columns 0 and 1 hold the link ID and the operation ID. They are hidden but kept, so
            ' a clicked row can be loaded back into the editor.
            dgOperation.ColumnCount = 6
            dgOperation.AllowUserToDeleteRows = False
            dgOperation.AllowUserToOrderColumns = False
            dgOperation.AllowUserToAddRows = False

            dgOperation.Columns(0).HeaderText = "ID"
            dgOperation.Columns(0).SortMode = DataGridViewColumnSortMode.Automatic
            dgOperation.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgOperation.Columns(0).Visible = False

            dgOperation.Columns(1).HeaderText = "Operation ID"
            dgOperation.Columns(1).SortMode = DataGridViewColumnSortMode.Automatic
            dgOperation.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgOperation.Columns(1).Visible = False

            dgOperation.Columns(2).HeaderText = "Operation"
            dgOperation.Columns(2).SortMode = DataGridViewColumnSortMode.Automatic
            dgOperation.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgOperation.Columns(2).ReadOnly = True

            ' The link's Qty is shown as minutes. The cost rollup divides it by 60 before
            ' multiplying by the operation's cost.
            dgOperation.Columns(3).HeaderText = "Minutes"
            dgOperation.Columns(3).SortMode = DataGridViewColumnSortMode.Automatic
            dgOperation.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgOperation.Columns(3).ReadOnly = True
            dgOperation.Columns(3).DefaultCellStyle.Format = "N3"

            dgOperation.Columns(4).HeaderText = "Entered"
            dgOperation.Columns(4).SortMode = DataGridViewColumnSortMode.Automatic
            dgOperation.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgOperation.Columns(4).ReadOnly = True

            dgOperation.Columns(5).HeaderText = "Edited"
            dgOperation.Columns(5).SortMode = DataGridViewColumnSortMode.Automatic
            dgOperation.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgOperation.Columns(5).ReadOnly = True

            dgOperation.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            dgOperation.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            dgOperation.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            ' The LEFT JOIN keeps a link whose operation row is missing; that row shows an empty
            ' name.
            sql = "SELECT ComponentOperationLink.ID,Operation.ID AS ChildID,Operation.Name AS ChildName,ComponentOperationLink.Qty,ComponentOperationLink.EnteredBy,ComponentOperationLink.EnteredDate,ComponentOperationLink.EditedBy,ComponentOperationLink.EditedDate FROM ComponentOperationLink LEFT JOIN Operation ON ComponentOperationLink.OperationID=Operation.ID WHERE ComponentOperationLink.ComponentID=@ComponentID ORDER BY Operation.Name"

            cmd.CommandText = sql
            ' The component ID is passed as text and typed BigInt, so the provider converts it
            ' when the query runs.
            cmd.Parameters.Add(New SqlParameter("@ComponentID", SqlDbType.BigInt)).Value = txtID.Text
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read = True
                ' Rows.Add returns the new row's index, which is used to fill the cells in column
                ' order.
                Dim i As Long = dgOperation.Rows.Add()
                dgOperation.Rows.Item(i).Cells(0).Value = dr.Item("ID")
                dgOperation.Rows.Item(i).Cells(1).Value = dr.Item("ChildID")
                dgOperation.Rows.Item(i).Cells(2).Value = dr.Item("ChildName")
                dgOperation.Rows.Item(i).Cells(3).Value = dr.Item("Qty")
                dgOperation.Rows.Item(i).Cells(4).Value = dr.Item("EnteredBy") & " - " & dr.Item("EnteredDate")
                dgOperation.Rows.Item(i).Cells(5).Value = dr.Item("EditedBy") & " - " & dr.Item("EditedDate")
            End While
            dgOperation.AutoResizeColumns()
            dr.Close()
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            Conn.Close()
        End Try
    End Sub

    Private Sub dgOperation_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgOperation.CellClick
        ' A click on the header row gives RowIndex -1, which clears the operation editor instead
        ' of loading it.
        If e.RowIndex >= 0 Then
            Dim selectedRow As DataGridViewRow = dgOperation.Rows(e.RowIndex)
            ' With the link ID set, the next save updates this link instead of adding one.
            txtOperationLinkID.Text = selectedRow.Cells(0).Value
            cmbOperation.SelectedIndex = -1
            LoadItemInCombo(cmbOperation, selectedRow.Cells(1).Value, True)
            ' Shows the minutes to three decimals, so 7.5 becomes "7.500".
            txtOperationQty.Text = Format(selectedRow.Cells(3).Value, "0.000")
        Else
            ClearOperation()
        End If
    End Sub

    Private Sub btnSaveOperation_Click(sender As Object, e As EventArgs) Handles btnSaveOperation.Click
        Try
            ' All three fields are required. Without them the click does nothing and gives no
            ' message.
            If cmbOperation.Text <> "" And txtOperationQty.Text <> "" And txtID.Text <> "" Then
                Using Conn As New SqlConnection(MDI.DBConnectionString)
                    Conn.Open()
                    Dim cmd As New SqlCommand("", Conn)
                    Dim sql As String

                    ' Counts other links of this component that use the same operation. The link
                    ' being edited is excluded by its own ID. Suppose component 12 already links
                    ' Cutting as link 40. Re-saving link 40 with Cutting counts 0 and is allowed.
                    ' A new Cutting link counts 1 and is refused.
                    sql = "SELECT ISNULL(COUNT(ID),0) FROM ComponentOperationLink WHERE ComponentID=@ComponentID AND OperationID=@OperationID AND ID<>@ID"
                    cmd.Parameters.AddWithValue("OperationID", CType(cmbOperation.SelectedItem, ListItem).ID.ToString)
                    cmd.Parameters.AddWithValue("ComponentID", txtID.Text)
                    cmd.Parameters.AddWithValue("ID", GetValue(txtOperationLinkID.Text))

                    cmd.CommandText = sql
                    Dim ii As Double = GetValue(cmd.ExecuteScalar)
                    If ii > 0 Then
                        MsgBox("This Operation already exists for this Component.", MsgBoxStyle.OkOnly, "Already Exists")
                    Else
                        ' This is a single round trip. It updates the link by ID, and when no row
                        ' matched, as with a new link, it inserts one with this component's ID
                        ' instead. An update never changes ComponentID.
                        sql = "UPDATE ComponentOperationLink SET OperationID=@OperationID,Qty=@Qty,EditedDate=GETDATE(),EditedBy=@EditedBy WHERE ID=@ID;
                            IF @@ROWCOUNT > 0 BEGIN
                                SELECT @ID;
                            END
                            ELSE BEGIN
                                INSERT INTO ComponentOperationLink (ComponentID,OperationID,Qty,EnteredDate,EnteredBy,EditedDate,EditedBy) VALUES(@ComponentID,@OperationID,@Qty,GETDATE(),@EditedBy,GETDATE(),@EditedBy);
                                SELECT @@IDENTITY;
                            END"
                        ' These parameters are added to the same command, so the three from the
                        ' duplicate check are reused by the upsert.
                        cmd.Parameters.AddWithValue("Qty", GetValue(txtOperationQty.Text))
                        cmd.Parameters.AddWithValue("EditedBy", MDI.CURRENTUSER)

                        cmd.CommandText = sql
                        ' ExecuteNonQuery discards the ID that either branch selects. The grid
                        ' refresh below brings the new link in.
                        cmd.ExecuteNonQuery()
                    End If
                End Using
                ' This runs after both a save and a refused duplicate, so the editor is cleared in
                ' either case.
                ClearOperation()
                RefreshGridViewOperation()
            End If
        Catch ex As Exception
            Me.HandleException("Error saving Component Operation.", ex)
        End Try
    End Sub

    Private Sub btnDeleteOperation_Click(sender As Object, e As EventArgs) Handles btnDeleteOperation.Click
        Try
            ' An empty link ID deletes nothing, but the editor is still cleared and the grid
            ' reloaded. No confirmation is asked here.
            If txtOperationLinkID.Text <> "" Then
                Using Conn As New SqlConnection(MDI.DBConnectionString)
                    Conn.Open()
                    Dim cmd As New SqlCommand("DELETE FROM ComponentOperationLink WHERE ID=@ID", Conn)
                    cmd.Parameters.AddWithValue("ID", GetValue(txtOperationLinkID.Text))
                    cmd.ExecuteNonQuery()
                End Using
            End If
            ClearOperation()
            RefreshGridViewOperation()
        Catch ex As Exception
            Me.HandleException("Error deleting Component Operation.", ex)
        End Try
    End Sub

    Private Sub btnNewOperation_Click(sender As Object, e As EventArgs) Handles btnNewOperation.Click
        ClearOperation()
    End Sub

    ''' <summary>
    ''' Shows this component's stored costs at each location. It only displays them, and the values
    ''' come from the cost rollup. Columns 0 and 1 hold the hidden cost-row ID and location ID.
    ''' </summary>
    Private Sub RefreshGridViewCost()
        Dim sql As String
        Dim cmd As New SqlCommand
        Dim Conn As SqlConnection
        Conn = New SqlConnection(MDI.DBConnectionString)
        Try
            Cursor.Current = Cursors.WaitCursor
            cmd.Connection = Conn
            Conn.Open()

            dgCost.Rows.Clear()
            dgCost.ColumnCount = 10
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

            dgCost.Columns(3).HeaderText = "Material Cost"
            dgCost.Columns(3).SortMode = DataGridViewColumnSortMode.Automatic
            dgCost.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgCost.Columns(3).ReadOnly = True
            dgCost.Columns(3).DefaultCellStyle.Format = "N4"

            dgCost.Columns(4).HeaderText = "Material OH"
            dgCost.Columns(4).SortMode = DataGridViewColumnSortMode.Automatic
            dgCost.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgCost.Columns(4).ReadOnly = True
            dgCost.Columns(4).DefaultCellStyle.Format = "N4"

            dgCost.Columns(5).HeaderText = "Labor Cost"
            dgCost.Columns(5).SortMode = DataGridViewColumnSortMode.Automatic
            dgCost.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgCost.Columns(5).ReadOnly = True
            dgCost.Columns(5).DefaultCellStyle.Format = "N4"

            dgCost.Columns(6).HeaderText = "Labor OH"
            dgCost.Columns(6).SortMode = DataGridViewColumnSortMode.Automatic
            dgCost.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgCost.Columns(6).ReadOnly = True
            dgCost.Columns(6).DefaultCellStyle.Format = "N4"

            dgCost.Columns(7).HeaderText = "Total Cost"
            dgCost.Columns(7).SortMode = DataGridViewColumnSortMode.Automatic
            dgCost.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgCost.Columns(7).ReadOnly = True
            dgCost.Columns(7).DefaultCellStyle.Format = "N4"

            dgCost.Columns(8).HeaderText = "Entered"
            dgCost.Columns(8).SortMode = DataGridViewColumnSortMode.Automatic
            dgCost.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgCost.Columns(8).ReadOnly = True

            dgCost.Columns(9).HeaderText = "Edited"
            dgCost.Columns(9).SortMode = DataGridViewColumnSortMode.Automatic
            dgCost.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgCost.Columns(9).ReadOnly = True

            dgCost.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            dgCost.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            dgCost.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            ' The cost rollup creates a ComponentCost row for each component at each active
            ' location. A component added since the last rollup therefore shows no rows here.
            ' ISNULL shows costs not yet rolled up as 0.
            sql = "SELECT ComponentCost.ID,Location.ID AS LocationID,Location.Name AS LocationName,ISNULL(ComponentCost.MaterialCost,0) AS MaterialCost,ISNULL(ComponentCost.MaterialOHCost,0) AS MaterialOHCost,ISNULL(ComponentCost.LaborCost,0) AS LaborCost,ISNULL(ComponentCost.LaborOHCost,0) AS LaborOHCost,ISNULL(ComponentCost.TotalCost,0) AS TotalCost,ComponentCost.EnteredBy,ComponentCost.EnteredDate,ComponentCost.EditedBy,ComponentCost.EditedDate FROM ComponentCost LEFT JOIN Location ON ComponentCost.LocationID=Location.ID WHERE ComponentCost.ComponentID=@ComponentID ORDER BY Location.Name"

            cmd.CommandText = sql
            cmd.Parameters.Add(New SqlParameter("@ComponentID", SqlDbType.BigInt)).Value = txtID.Text
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read = True
                Dim i As Long = dgCost.Rows.Add()
                dgCost.Rows.Item(i).Cells(0).Value = dr.Item("ID")
                dgCost.Rows.Item(i).Cells(1).Value = dr.Item("LocationID")
                dgCost.Rows.Item(i).Cells(2).Value = dr.Item("LocationName")
                dgCost.Rows.Item(i).Cells(3).Value = dr.Item("MaterialCost")
                dgCost.Rows.Item(i).Cells(4).Value = dr.Item("MaterialOHCost")
                dgCost.Rows.Item(i).Cells(5).Value = dr.Item("LaborCost")
                dgCost.Rows.Item(i).Cells(6).Value = dr.Item("LaborOHCost")
                ' Total Cost is the stored sum that the rollup wrote. It is not added up from the
                ' columns here.
                dgCost.Rows.Item(i).Cells(7).Value = dr.Item("TotalCost")
                dgCost.Rows.Item(i).Cells(8).Value = dr.Item("EnteredBy") & " - " & dr.Item("EnteredDate")
                dgCost.Rows.Item(i).Cells(9).Value = dr.Item("EditedBy") & " - " & dr.Item("EditedDate")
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

End Class
