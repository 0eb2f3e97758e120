Imports System.Data.SqlClient

''' <summary>
''' Form for editing one RawMaterial record and two sets of child rows tied to its id: per-location
''' costs with yield, and per-location vendor links with a price and a preferred flag. The top combo
''' picks the record. Each child grid has its own input boxes, and their save and delete buttons
''' write to the database directly rather than through the RawMaterial object.
''' </summary>
Public Class RawMaterialEntryEdit
    ''' <summary>
    ''' The record now on screen. New, a combo pick, Save and Delete each replace it, and
    ''' _GetUserEdits fills it from the boxes before a save.
    ''' </summary>
    Private _RawMaterial As New RawMaterial
    ''' <summary>
    ''' Signaled with the save button after each save that passes the name check.
    ''' </summary>
    Private _monitor As New SaveMonitor(Me, Nothing)

    ''' <summary>
    ''' Fills the record picker with every RawMaterial, inactive ones included, ordered by name.
    ''' Each entry keeps its ID for cmbItem_SelectedIndexChanged. It uses the shared MDI.DBConn, and
    ''' any error is shown in a message box, not raised.
    ''' </summary>
    Private Sub LoadItems()
        Dim cmd As New SqlCommand
        Try
            cmbItem.Items.Clear()
            cmd.Connection = MDI.DBConn
            OpenDBConnection()
            cmd.CommandText = "SELECT ID,Name FROM RawMaterial ORDER BY Name"
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read()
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
        ' If the combo had a selection, setting it to -1 below raises
        ' cmbItem_SelectedIndexChanged, which clears again and stops at the negative index.
        ClearForm()
        _RawMaterial = New RawMaterial
        cmbItem.SelectedIndex = -1
        txtName.Focus()
    End Sub

    Private Sub ClearForm()
        txtID.Text = ""
        txtName.Text = ""
        txtDescription.Text = ""
        txtGrade.Text = ""
        txtLength.Text = ""
        txtWidth.Text = ""
        txtThickness.Text = ""
        cmbUOM.SelectedIndex = -1
        chkInActive.Checked = False
        txtEntered.Text = ""
        txtEdited.Text = ""
        ' Both child sections belong to the record being left, so their inputs and grids are
        ' emptied too.
        ClearCost()
        dgCost.Rows.Clear()
        ClearVendor()
        dgVendor.Rows.Clear()
    End Sub

    Private Function _Validate() As Boolean
        ' Clear drops every earlier error, so only the name rule decides the result. An empty name
        ' disables Save and returns False.
        Validator.Clear()
        If txtName.Text.Length = 0 Then Validator.SetError(txtName, "required")
        btnSave.Enabled = Not Validator.HasErrors
        Return Not Validator.HasErrors
    End Function

    ''' <summary>
    ''' Copies the editable boxes into _RawMaterial and leaves the id and audit fields as they were.
    ''' </summary>
    Private Sub _GetUserEdits()
        If _RawMaterial Is Nothing Then _RawMaterial = New RawMaterial
        With _RawMaterial
            .Name = txtName.Text
            .Description = txtDescription.Text
            .Grade = txtGrade.Text
            ' The dimensions are converted through GetValue rather than stored as text.
            .Length = GetValue(txtLength.Text)
            .Width = GetValue(txtWidth.Text)
            .Thickness = GetValue(txtThickness.Text)
            ' The unit is stored as the combo's display text, the unit name, not the ListItem ID;
            ' _FillData restores it the same way by setting cmbUOM.Text.
            .UOM = cmbUOM.Text
            .InActive = chkInActive.Checked
        End With
    End Sub

    Public Sub LoadById(ByVal ID As Integer)
        ' Reads the record through the RawMaterial constructor, then shows it along with both
        ' child grids.
        _RawMaterial = New RawMaterial(ID)
        _FillData()
    End Sub

    Private Sub _FillData()
        With _RawMaterial
            txtID.Text = .id
            txtName.Text = .Name
            txtDescription.Text = .Description
            txtGrade.Text = .Grade
            txtLength.Text = .Length
            txtWidth.Text = .Width
            txtThickness.Text = .Thickness
            cmbUOM.Text = .UOM
            chkInActive.Checked = .InActive
            txtEntered.Text = .enteredBy & " - " & .enteredDate
            txtEdited.Text = .editedBy & " - " & .editedDate
        End With
        ' Both grids must reload after txtID is set, because their queries take the parent id from
        ' txtID.Text.
        RefreshGridViewCost()
        RefreshGridViewVendor()
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        ' Validation runs before any edits are copied, so a blank name never reaches the object.
        If Not _Validate() Then Exit Sub
        Try
            _GetUserEdits()
            ' NameOK gates the write. When it is False, nothing is saved and the user is told the
            ' name is taken.
            If _RawMaterial.NameOK Then
                _RawMaterial.Save(MDI.CURRENTUSER)
                _monitor.SignalSave(btnSave)
                ' The picker is reloaded so a new or renamed record appears. The record is then
                ' read back by its id to show the stored values and audit fields.
                LoadItems()
                LoadById(_RawMaterial.id)
            Else
                MessageBox.Show("This name is already in use.", "Cannot Save", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            End If
        Catch ex As Exception
            Me.HandleException("Error saving Raw Material.", ex)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete.Click
        ' The confirmation comes first. Answering No leaves the Using block and still disposes the
        ' prompt.
        Using f As New YesNoPrompt()
            f.ShowDialog("Confirm Deletion", "Are you sure you want to delete this Item?", Nothing)
            If Not f.choice Then Exit Sub
        End Using

        ' A record that was never saved has no id, so nothing is deleted.
        If txtID.Text <> "" Then
            ' Delete returns False when the record cannot be removed, which the message explains
            ' as use by Components. On True the form resets to a blank record and the picker is
            ' reloaded.
            If Not RawMaterial.Delete(CInt(txtID.Text)) Then
                MessageBox.Show("This Item cannot be deleted because it is used by one or more Components.", "Cannot Delete", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Else
                ClearForm()
                _RawMaterial = New RawMaterial
                LoadItems()
            End If
        End If
    End Sub

    Private Sub FormEntryEdit_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Places the form at 0,0 and fills all four pickers before permissions are applied.
        Me.Left = 0
        Me.Top = 0
        LoadItems()
        LoadUOMs()
        LoadLocations()
        LoadVendors()
        UpdatePerPermissions(User.current.GeneratePermissionFunc)
    End Sub

    ''' <summary>
    ''' The single "Raw Material Delete" permission enables deletion of the record, of cost rows and
    ''' of vendor links.
    ''' </summary>
    Public Sub UpdatePerPermissions(ByVal permFunc As Func(Of String, Boolean))
        btnDelete.Enabled = permFunc("Raw Material Delete")
        btnCostDelete.Enabled = permFunc("Raw Material Delete")
        btnDeleteVendor.Enabled = permFunc("Raw Material Delete")
    End Sub

    Private Sub cmbItem_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbItem.SelectedIndexChanged
        ' The form is cleared on every selection change, so a -1 index from New leaves it empty.
        ClearForm()
        If cmbItem.SelectedIndex < 0 Then Exit Sub
        If CType(cmbItem.SelectedItem, ListItem).ID.ToString <> "" Then
            LoadById(CInt(CType(cmbItem.SelectedItem, ListItem).ID.ToString))
        End If
    End Sub

    Private Sub txtName_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtName.TextChanged
        ' Keeps the Save button in step with the name as the user types, the same rule _Validate
        ' applies at save time.
        Validator.SetError(txtName, If(txtName.Text.Length <> 0, Nothing, "required"))
        btnSave.Enabled = Not Validator.HasErrors
    End Sub

    ''' <summary>
    ''' Fills the unit picker with every UOM by name. Only the text is used by _GetUserEdits and
    ''' _FillData.
    ''' </summary>
    Private Sub LoadUOMs()
        Dim cmd As New SqlCommand
        Try
            cmbUOM.Items.Clear()
            cmd.Connection = MDI.DBConn
            OpenDBConnection()
            cmd.CommandText = "SELECT ID,Name FROM UOM ORDER BY Name"
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read()
                cmbUOM.Items.Add(New ListItem(dr("ID"), dr("Name")))
            End While
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub

    ''' <summary>
    ''' One read of active locations fills both the cost location picker and the vendor location
    ''' picker. Each gets its own ListItem, so the two combos never share an item object.
    ''' </summary>
    Private Sub LoadLocations()
        Dim cmd As New SqlCommand
        Try
            cmbLocation.Items.Clear()
            cmbLocationVendor.Items.Clear()
            cmd.Connection = MDI.DBConn
            OpenDBConnection()
            cmd.CommandText = "SELECT ID,Name FROM Location WHERE InActive=0 ORDER BY Name"
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read()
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
    ''' Fills the vendor picker with active vendors only, each keeping its ID for the vendor-link
    ''' duplicate check and insert.
    ''' </summary>
    Private Sub LoadVendors()
        Dim cmd As New SqlCommand
        Try
            cmbVendor.Items.Clear()
            cmd.Connection = MDI.DBConn
            OpenDBConnection()
            cmd.CommandText = "SELECT ID,Name FROM Vendor WHERE InActive=0 ORDER BY Name"
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read()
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
    ''' Resets the cost inputs, including txtCostID, so the next cost save carries no selected row
    ''' id.
    ''' </summary>
    Private Sub ClearCost()
        cmbLocation.SelectedIndex = -1
        txtStandardCost.Text = ""
        txtYeild.Text = ""
        txtCostID.Text = ""
    End Sub

    ''' <summary>
    ''' Resets the vendor-link inputs, including txtVendorLinkID, so the next vendor save carries no
    ''' selected link id.
    ''' </summary>
    Private Sub ClearVendor()
        cmbVendor.SelectedIndex = -1
        cmbLocationVendor.SelectedIndex = -1
        txtVendorPrice.Text = ""
        chkVendorPreferred.Checked = False
        txtVendorLinkID.Text = ""
    End Sub

    ''' <summary>
    ''' Rebuilds the cost grid for the RawMaterial id in txtID, on its own connection.
    ''' dgCost_CellClick reads the columns by index: 0 is the hidden cost row id, 1 the hidden
    ''' location id, 3 the standard cost and 4 the yield.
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

            ' Rows are cleared before the column count is set, so each call starts from an empty
            ' nine-column grid.
            dgCost.Rows.Clear()
            dgCost.ColumnCount = 9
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

            dgCost.Columns(3).HeaderText = "Standard Cost"
            dgCost.Columns(3).SortMode = DataGridViewColumnSortMode.Automatic
            dgCost.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgCost.Columns(3).ReadOnly = True
            dgCost.Columns(3).DefaultCellStyle.Format = "N4"

            dgCost.Columns(4).HeaderText = "Yield"
            dgCost.Columns(4).SortMode = DataGridViewColumnSortMode.Automatic
            dgCost.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgCost.Columns(4).ReadOnly = True
            dgCost.Columns(4).DefaultCellStyle.Format = "N4"

            dgCost.Columns(5).HeaderText = "OH Cost"
            dgCost.Columns(5).SortMode = DataGridViewColumnSortMode.Automatic
            dgCost.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgCost.Columns(5).ReadOnly = True
            dgCost.Columns(5).DefaultCellStyle.Format = "N4"

            dgCost.Columns(6).HeaderText = "Total Cost"
            dgCost.Columns(6).SortMode = DataGridViewColumnSortMode.Automatic
            dgCost.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgCost.Columns(6).ReadOnly = True
            dgCost.Columns(6).DefaultCellStyle.Format = "N4"

            dgCost.Columns(7).HeaderText = "Entered"
            dgCost.Columns(7).SortMode = DataGridViewColumnSortMode.Automatic
            dgCost.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgCost.Columns(7).ReadOnly = True

            dgCost.Columns(8).HeaderText = "Edited"
            dgCost.Columns(8).SortMode = DataGridViewColumnSortMode.Automatic
            dgCost.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgCost.Columns(8).ReadOnly = True

            dgCost.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            dgCost.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            dgCost.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            ' ISNULL turns missing cost, yield, OH and total values into 0, shown as 0.0000. The
            ' LEFT JOIN keeps a cost row whose location row is missing, which leaves the location
            ' cells empty.
            sql = "SELECT RawMaterialCost.ID,Location.ID AS LocationID,Location.Name AS LocationName,ISNULL(RawMaterialCost.StandardCost,0) AS StandardCost,ISNULL(RawMaterialCost.Yeild,0) AS Yeild,ISNULL(RawMaterialCost.OHCost,0) AS OHCost,ISNULL(RawMaterialCost.TotalCost,0) AS TotalCost,RawMaterialCost.EnteredBy,RawMaterialCost.EnteredDate,RawMaterialCost.EditedBy,RawMaterialCost.EditedDate FROM RawMaterialCost LEFT JOIN Location ON RawMaterialCost.LocationID=Location.ID WHERE RawMaterialCost.RawMaterialID=@RawMaterialID ORDER BY Location.Name"

            cmd.CommandText = sql
            ' The parent id is taken as BigInt from the text box, so txtID must hold the loaded
            ' record's id.
            cmd.Parameters.Add(New SqlParameter("@RawMaterialID", SqlDbType.BigInt)).Value = txtID.Text
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read = True
                Dim i As Long = dgCost.Rows.Add()
                dgCost.Rows.Item(i).Cells(0).Value = dr.Item("ID")
                dgCost.Rows.Item(i).Cells(1).Value = dr.Item("LocationID")
                dgCost.Rows.Item(i).Cells(2).Value = dr.Item("LocationName")
                dgCost.Rows.Item(i).Cells(3).Value = dr.Item("StandardCost")
                dgCost.Rows.Item(i).Cells(4).Value = dr.Item("Yeild")
                dgCost.Rows.Item(i).Cells(5).Value = dr.Item("OHCost")
                dgCost.Rows.Item(i).Cells(6).Value = dr.Item("TotalCost")
                ' Who and when are combined as "by - date" for display only.
                dgCost.Rows.Item(i).Cells(7).Value = dr.Item("EnteredBy") & " - " & dr.Item("EnteredDate")
                dgCost.Rows.Item(i).Cells(8).Value = dr.Item("EditedBy") & " - " & dr.Item("EditedDate")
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

    Private Sub dgCost_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgCost.CellClick
        ' A header click gives a negative row index and clears the cost inputs instead.
        If e.RowIndex >= 0 Then
            Dim selectedRow As DataGridViewRow = dgCost.Rows(e.RowIndex)
            ' The hidden row id goes into txtCostID, which btnCostSave_Click passes as @ID so this
            ' row is updated rather than a new one added.
            txtCostID.Text = selectedRow.Cells(0).Value
            LoadItemInCombo(cmbLocation, selectedRow.Cells(1).Value, True)
            ' Cost and yield are shown with four decimals, so 0.85 becomes 0.8500.
            txtStandardCost.Text = Format(selectedRow.Cells(3).Value, "0.0000")
            txtYeild.Text = Format(selectedRow.Cells(4).Value, "0.0000")
        Else
            ClearCost()
        End If
    End Sub

    Private Sub btnCostSave_Click(sender As Object, e As EventArgs) Handles btnCostSave.Click
        Try
            ' A cost row needs a location, a cost, a yield and a saved RawMaterial id. Otherwise
            ' the click does nothing.
            If cmbLocation.Text <> "" And txtStandardCost.Text <> "" And txtYeild.Text <> "" And txtID.Text <> "" Then
                Using Conn As New SqlConnection(MDI.DBConnectionString)
                    Conn.Open()
                    Dim cmd As New SqlCommand("", Conn)
                    Dim sql As String

                    ' Counts the other cost rows of this RawMaterial at the same location, leaving
                    ' out the row being edited. Re-saving a row at its own location passes, while
                    ' a second row at a used location counts 1 and is refused.
                    sql = "SELECT ISNULL(COUNT(ID),0) FROM RawMaterialCost WHERE LocationID=@LocationID AND RawMaterialID=@RawMaterialID AND ID<>@ID"
                    cmd.Parameters.AddWithValue("LocationID", CType(cmbLocation.SelectedItem, ListItem).ID.ToString)
                    cmd.Parameters.AddWithValue("ID", GetValue(txtCostID.Text))
                    cmd.Parameters.AddWithValue("RawMaterialID", txtID.Text)
                    cmd.CommandText = sql
                    Dim ii As Double = GetValue(cmd.ExecuteScalar)
                    If ii > 0 Then
                        MsgBox("This Location already exists for this Raw Material Costing.", MsgBoxStyle.OkOnly, "Already Exists")
                    Else
                        ' Logs each changed field of an existing row before the UPDATE overwrites
                        ' it; the UNION keeps both rows because their field names differ. Changing
                        ' only the yield from 0.80 to 0.90 writes one Yield row with old 0.80 and
                        ' new 0.90.
                        sql = "INSERT INTO EditLog (EditDate, EditBy, Item, FieldName, ItemID, OldValue, NewValue)
                                SELECT GETDATE(),@EditedBy,'Raw Material Cost','Standard Cost',ID,StandardCost,@StandardCost FROM RawMaterialCost WHERE StandardCost<>@StandardCost AND ID=@ID
                                UNION
                                SELECT GETDATE(),@EditedBy,'Raw Material Cost','Yield',ID,Yeild,@Yeild FROM RawMaterialCost WHERE Yeild<>@Yeild AND ID=@ID;"
                        ' When @ID matches a row, @@ROWCOUNT is 1 and that row is updated.
                        ' Otherwise a new cost row is inserted with the current user as both
                        ' entered-by and edited-by.
                        sql &= "UPDATE RawMaterialCost SET StandardCost=@StandardCost,Yeild=@Yeild,EditedDate=GETDATE(),EditedBy=@EditedBy WHERE ID=@ID;
                            IF @@ROWCOUNT > 0 BEGIN
                                SELECT @ID;
                            END
                            ELSE BEGIN
                                INSERT INTO RawMaterialCost (RawMaterialID,LocationID,StandardCost,Yeild,EnteredDate,EnteredBy,EditedDate,EditedBy) VALUES(@RawMaterialID,@LocationID,@StandardCost,@Yeild,GETDATE(),@EditedBy,GETDATE(),@EditedBy);
                                SELECT @@IDENTITY;
                            END"
                        ' These parameters join the command that ran the duplicate check, so the
                        ' batch also reuses its LocationID, ID and RawMaterialID values.
                        cmd.Parameters.AddWithValue("StandardCost", GetValue(txtStandardCost.Text))
                        cmd.Parameters.AddWithValue("Yeild", GetValue(txtYeild.Text))
                        cmd.Parameters.AddWithValue("EditedBy", MDI.CURRENTUSER)

                        cmd.CommandText = sql
                        cmd.ExecuteNonQuery()
                    End If
                End Using
                ' Also runs after the duplicate message, so the inputs are cleared and the grid
                ' reloaded either way.
                ClearCost()
                RefreshGridViewCost()
            End If
        Catch ex As Exception
            Me.HandleException("Error saving Raw Material Cost.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the selected cost row after writing an EditLog entry marked DELETED, both in one
    ''' batch. With no row selected, the click only clears the inputs and reloads the grid.
    ''' </summary>
    Private Sub btnCostDelete_Click(sender As Object, e As EventArgs) Handles btnCostDelete.Click
        Try
            If txtCostID.Text <> "" Then
                Using Conn As New SqlConnection(MDI.DBConnectionString)
                    Conn.Open()
                    Dim cmd As New SqlCommand("", Conn)
                    Dim sql As String

                    sql = "INSERT INTO EditLog (EditDate, EditBy, Item, FieldName, ItemID, OldValue, NewValue) VALUES (GETDATE(),@EditedBy,'Raw Material Cost','DELETED',@ID,'','');"
                    sql &= "DELETE FROM RawMaterialCost WHERE ID=@ID"
                    cmd.Parameters.AddWithValue("ID", GetValue(txtCostID.Text))
                    cmd.Parameters.AddWithValue("EditedBy", MDI.CURRENTUSER)

                    cmd.CommandText = sql
                    cmd.ExecuteNonQuery()
                End Using
            End If
            ClearCost()
            RefreshGridViewCost()
        Catch ex As Exception
            Me.HandleException("Error deleting Raw Material Cost.", ex)
        End Try
    End Sub

    Private Sub btnCostNew_Click(sender As Object, e As EventArgs) Handles btnCostNew.Click
        ClearCost()
    End Sub

    ''' <summary>
    ''' Rebuilds the vendor-link grid for the RawMaterial id in txtID, ordered by location then
    ''' vendor. dgVendor_CellClick reads the columns by index: 0 is the hidden link id, 1 the hidden
    ''' location id, 3 the hidden vendor id, 5 the price and 6 the preferred flag.
    ''' </summary>
    Private Sub RefreshGridViewVendor()
        Dim sql As String
        Dim cmd As New SqlCommand
        Dim Conn As SqlConnection
        Conn = New SqlConnection(MDI.DBConnectionString)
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

            ' The LEFT JOINs keep a link even when its vendor or location row is missing, which
            ' leaves those name cells empty.
            sql = "SELECT RawMaterialVendorLink.ID,Vendor.ID AS VendorID,Vendor.Name AS VendorName,Location.ID AS LocationID,Location.Name AS LocationName,RawMaterialVendorLink.Cost,RawMaterialVendorLink.Preferred,RawMaterialVendorLink.EnteredBy,RawMaterialVendorLink.EnteredDate,RawMaterialVendorLink.EditedBy,RawMaterialVendorLink.EditedDate FROM RawMaterialVendorLink LEFT JOIN Vendor ON RawMaterialVendorLink.VendorID=Vendor.ID LEFT JOIN Location ON RawMaterialVendorLink.LocationID=Location.ID WHERE RawMaterialVendorLink.RawMaterialID=@RawMaterialID ORDER BY Location.Name,Vendor.Name"

            cmd.CommandText = sql
            ' The parent id is taken as BigInt from the text box, as in RefreshGridViewCost.
            cmd.Parameters.Add(New SqlParameter("@RawMaterialID", SqlDbType.BigInt)).Value = txtID.Text
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read = True
                Dim i As Long = dgVendor.Rows.Add()
                dgVendor.Rows.Item(i).Cells(0).Value = dr.Item("ID")
                dgVendor.Rows.Item(i).Cells(1).Value = dr.Item("LocationID")
                dgVendor.Rows.Item(i).Cells(2).Value = dr.Item("LocationName")
                dgVendor.Rows.Item(i).Cells(3).Value = dr.Item("VendorID")
                dgVendor.Rows.Item(i).Cells(4).Value = dr.Item("VendorName")
                dgVendor.Rows.Item(i).Cells(5).Value = dr.Item("Cost")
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

    Private Sub dgVendor_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgVendor.CellClick
        ' A header click gives a negative row index and clears the vendor inputs instead.
        If e.RowIndex >= 0 Then
            Dim selectedRow As DataGridViewRow = dgVendor.Rows(e.RowIndex)
            ' The hidden link id goes into txtVendorLinkID, which btnSaveVendor_Click passes as
            ' @ID to update this link.
            txtVendorLinkID.Text = selectedRow.Cells(0).Value
            LoadItemInCombo(cmbLocationVendor, selectedRow.Cells(1).Value, True)
            LoadItemInCombo(cmbVendor, selectedRow.Cells(3).Value, True)
            txtVendorPrice.Text = Format(selectedRow.Cells(5).Value, "0.0000")
            ' The stored Preferred value is converted to the checkbox state.
            chkVendorPreferred.Checked = selectedRow.Cells(6).Value
        Else
            ClearVendor()
        End If
    End Sub

    Private Sub btnSaveVendor_Click(sender As Object, e As EventArgs) Handles btnSaveVendor.Click
        Try
            ' A link needs a location, a vendor, a price and a saved RawMaterial id. Otherwise the
            ' click does nothing.
            If cmbLocationVendor.Text <> "" And cmbVendor.Text <> "" And txtVendorPrice.Text <> "" And txtID.Text <> "" Then
                Using Conn As New SqlConnection(MDI.DBConnectionString)
                    Conn.Open()
                    Dim cmd As New SqlCommand("", Conn)
                    Dim sql As String

                    ' Counts the other links with the same location and vendor for this
                    ' RawMaterial. The same vendor may appear at two locations, but not twice at
                    ' one location.
                    sql = "SELECT ISNULL(COUNT(ID),0) FROM RawMaterialVendorLink WHERE LocationID=@LocationID AND VendorID=@VendorID AND RawMaterialID=@RawMaterialID AND ID<>@ID"
                    cmd.Parameters.AddWithValue("VendorID", CType(cmbVendor.SelectedItem, ListItem).ID.ToString)
                    cmd.Parameters.AddWithValue("LocationID", CType(cmbLocationVendor.SelectedItem, ListItem).ID.ToString)
                    cmd.Parameters.AddWithValue("ID", GetValue(txtVendorLinkID.Text))
                    cmd.Parameters.AddWithValue("RawMaterialID", txtID.Text)
                    cmd.CommandText = sql
                    Dim ii As Double = GetValue(cmd.ExecuteScalar)
                    If ii > 0 Then
                        MsgBox("This Location/Vendor already exists for this Raw Material.", MsgBoxStyle.OkOnly, "Already Exists")
                    Else
                        ' Logs changes to cost and to Preferred for an existing link. It runs
                        ' first in the batch, so the logged old Preferred value comes before the
                        ' reset below clears it.
                        sql = "INSERT INTO EditLog (EditDate, EditBy, Item, FieldName, ItemID, OldValue, NewValue)
                                SELECT GETDATE(),@EditedBy,'Raw Material Vendor','Cost',ID,Cost,@Cost FROM RawMaterialVendorLink WHERE Cost<>@Cost AND ID=@ID
                                UNION
                                SELECT GETDATE(),@EditedBy,'Raw Material Vendor','Preferred',ID,Preferred,@Preferred FROM RawMaterialVendorLink WHERE Preferred<>@Preferred AND ID=@ID;"
                        ' Checking Preferred first clears the flag on every link of this
                        ' RawMaterial at the chosen location; the upsert then sets it on this
                        ' link. If vendor A was preferred at a location and vendor B is saved as
                        ' preferred there, only B stays preferred. The links cleared this way get
                        ' no EditLog row.
                        If chkVendorPreferred.Checked = True Then
                            sql &= "UPDATE RawMaterialVendorLink SET Preferred=0 WHERE LocationID=@LocationID AND RawMaterialID=@RawMaterialID;"
                        End If
                        ' When @ID matches a link, @@ROWCOUNT is 1 and that link is updated.
                        ' Otherwise a new link is inserted with the chosen vendor and location.
                        sql &= "UPDATE RawMaterialVendorLink SET Cost=@Cost,Preferred=@Preferred,EditedDate=GETDATE(),EditedBy=@EditedBy WHERE ID=@ID;
                            IF @@ROWCOUNT > 0 BEGIN
                                SELECT @ID;
                            END
                            ELSE BEGIN
                                INSERT INTO RawMaterialVendorLink (RawMaterialID,LocationID,VendorID,Cost,Preferred,EnteredDate,EnteredBy,EditedDate,EditedBy) VALUES(@RawMaterialID,@LocationID,@VendorID,@Cost,@Preferred,GETDATE(),@EditedBy,GETDATE(),@EditedBy);
                                SELECT @@IDENTITY;
                            END"
                        ' These parameters join the command that ran the duplicate check, so the
                        ' batch also reuses its VendorID, LocationID, ID and RawMaterialID values.
                        cmd.Parameters.AddWithValue("Cost", GetValue(txtVendorPrice.Text))
                        cmd.Parameters.AddWithValue("Preferred", chkVendorPreferred.Checked)
                        cmd.Parameters.AddWithValue("EditedBy", MDI.CURRENTUSER)

                        cmd.CommandText = sql
                        cmd.ExecuteNonQuery()
                    End If
                End Using
                ' Also runs after the duplicate message, so the inputs are cleared and the grid
                ' reloaded either way.
                ClearVendor()
                RefreshGridViewVendor()
            End If
        Catch ex As Exception
            Me.HandleException("Error saving Raw Material Vendor.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the selected vendor link after writing an EditLog entry marked DELETED, both in one
    ''' batch. With no link selected, the click only clears the inputs and reloads the grid.
    ''' </summary>
    Private Sub btnDeleteVendor_Click(sender As Object, e As EventArgs) Handles btnDeleteVendor.Click
        Try
            If txtVendorLinkID.Text <> "" Then
                Using Conn As New SqlConnection(MDI.DBConnectionString)
                    Conn.Open()
                    Dim cmd As New SqlCommand("", Conn)
                    Dim sql As String

                    sql = "INSERT INTO EditLog (EditDate, EditBy, Item, FieldName, ItemID, OldValue, NewValue) VALUES (GETDATE(),@EditedBy,'Raw Material Vendor','DELETED',@ID,'','');"
                    sql &= "DELETE FROM RawMaterialVendorLink WHERE ID=@ID"
                    cmd.Parameters.AddWithValue("ID", GetValue(txtVendorLinkID.Text))
                    cmd.Parameters.AddWithValue("EditedBy", MDI.CURRENTUSER)

                    cmd.CommandText = sql
                    cmd.ExecuteNonQuery()
                End Using
            End If
            ClearVendor()
            RefreshGridViewVendor()
        Catch ex As Exception
            Me.HandleException("Error deleting Raw Material Vendor.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the vendor inputs so the next save carries no selected link id.
    ''' </summary>
    Private Sub btnVendorNew_Click(sender As Object, e As EventArgs) Handles btnVendorNew.Click
        ClearVendor()
    End Sub

End Class
