Imports System.Data.SqlClient

''' <summary>
''' Form for editing one Operation record and the OperationCost rows tied to it. The top combo picks
''' the record, the fields below edit it, and the cost grid with its input boxes edits the cost rows
''' for whatever id sits in txtID.
''' </summary>
Public Class OperationEntryEdit
    ''' <summary>
    ''' The record now on screen. New, a combo pick, Save and Delete each replace it, and
    ''' _GetUserEdits copies the text boxes into it before a save.
    ''' </summary>
    Private _Operation As New Operation
    ''' <summary>
    ''' Signaled with the save button after each save that passes the name check in btnSave_Click.
    ''' </summary>
    Private _monitor As New SaveMonitor(Me, Nothing)

    ''' <summary>
    ''' Fills the record picker with every Operation, inactive ones included, ordered by name. Each
    ''' entry keeps its database ID so cmbItem_SelectedIndexChanged can load it. It uses the shared
    ''' MDI.DBConn through OpenDBConnection and CloseDBConnection, and any error is shown in a
    ''' message box, not raised.
    ''' </summary>
    Private Sub LoadItems()
        Dim cmd As New SqlCommand
        Try
            cmbItem.Items.Clear()
            cmd.Connection = MDI.DBConn
            OpenDBConnection()
            cmd.CommandText = "SELECT ID,Name FROM Operation ORDER BY Name"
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
        _Operation = New Operation
        cmbItem.SelectedIndex = -1
        txtName.Focus()
    End Sub

    Private Sub ClearForm()
        txtID.Text = ""
        txtName.Text = ""
        txtDescription.Text = ""
        chkInActive.Checked = False
        txtEntered.Text = ""
        txtEdited.Text = ""
        ' The cost inputs and grid belong to the record being left, so they are emptied with it.
        ClearCost()
        dgCost.Rows.Clear()
    End Sub

    Private Function _Validate() As Boolean
        ' Clear drops every earlier error, so only the name rule below decides the result. An
        ' empty name disables Save and returns False.
        Validator.Clear()
        If txtName.Text.Length = 0 Then Validator.SetError(txtName, "required")
        btnSave.Enabled = Not Validator.HasErrors
        Return Not Validator.HasErrors
    End Function

    ''' <summary>
    ''' Copies only the editable boxes into _Operation. The id and audit fields stay as loaded, or
    ''' as a new object had them.
    ''' </summary>
    Private Sub _GetUserEdits()
        If _Operation Is Nothing Then _Operation = New Operation
        With _Operation
            .Name = txtName.Text
            .Description = txtDescription.Text
            .InActive = chkInActive.Checked
        End With
    End Sub

    ''' <summary>
    ''' Reads the record through the Operation constructor and then shows it. _FillData also reloads
    ''' the cost grid for this id.
    ''' </summary>
    Public Sub LoadById(ByVal ID As Integer)
        _Operation = New Operation(ID)
        _FillData()
    End Sub

    Private Sub _FillData()
        With _Operation
            txtID.Text = .id
            txtName.Text = .Name
            txtDescription.Text = .Description
            chkInActive.Checked = .InActive
            ' Who and when are joined into one display string, as "name - date".
            txtEntered.Text = .enteredBy & " - " & .enteredDate
            txtEdited.Text = .editedBy & " - " & .editedDate
        End With
        ' Must run after txtID is set, because the cost query takes its id from txtID.Text.
        RefreshGridViewCost()
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        ' Validation runs before any edits are copied, so a blank name never reaches the object.
        If Not _Validate() Then Exit Sub
        Try
            _GetUserEdits()
            ' NameOK gates the write. When it is False, nothing is saved and the user is told the
            ' name is taken.
            If _Operation.NameOK Then
                _Operation.Save(MDI.CURRENTUSER)
                _monitor.SignalSave(btnSave)
                ' The picker is reloaded so a new or renamed record appears. The record is then
                ' read back by its id, so the form shows the stored values and audit fields.
                LoadItems()
                LoadById(_Operation.id)
            Else
                MessageBox.Show("This name is already in use.", "Cannot Save", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            End If
        Catch ex As Exception
            Me.HandleException("Error saving Operation.", ex)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete.Click
        ' The confirmation comes first. Leaving the Using block on No still disposes the prompt.
        Using f As New YesNoPrompt()
            f.ShowDialog("Confirm Deletion", "Are you sure you want to delete this Item?", Nothing)
            If Not f.choice Then Exit Sub
        End Using

        ' A record that was never saved has no id, so nothing is deleted.
        If txtID.Text <> "" Then
            ' Delete returns False when the record cannot be removed, which the message explains
            ' as use by Components. On True the form resets to a blank record and the picker is
            ' reloaded.
            If Not Operation.Delete(CInt(txtID.Text)) Then
                MessageBox.Show("This Item cannot be deleted because it is used by one or more Components.", "Cannot Delete", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Else
                ClearForm()
                _Operation = New Operation
                LoadItems()
            End If
        End If
    End Sub

    Private Sub FormEntryEdit_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The form opens at position 0,0 and loads both pickers before permissions are applied.
        Me.Left = 0
        Me.Top = 0
        LoadItems()
        LoadLocations()
        UpdatePerPermissions(User.current.GeneratePermissionFunc)
    End Sub

    ''' <summary>
    ''' Takes a permission check by name, so the caller supplies the rules. The single "Operation
    ''' Delete" permission enables both record deletion and cost-row deletion.
    ''' </summary>
    Public Sub UpdatePerPermissions(ByVal permFunc As Func(Of String, Boolean))
        btnDelete.Enabled = permFunc("Operation Delete")
        btnCostDelete.Enabled = permFunc("Operation Delete")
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
        ' Keeps the Save button in step with the name as the user types, using the same rule
        ' _Validate applies at save time.
        Validator.SetError(txtName, If(txtName.Text.Length <> 0, Nothing, "required"))
        btnSave.Enabled = Not Validator.HasErrors
    End Sub

    ''' <summary>
    ''' Fills the cost location picker with active locations only, ordered by name. Each entry keeps
    ''' its ID for the duplicate check and insert in btnCostSave_Click.
    ''' </summary>
    Private Sub LoadLocations()
        Dim cmd As New SqlCommand
        Try
            cmbLocation.Items.Clear()
            cmd.Connection = MDI.DBConn
            OpenDBConnection()
            cmd.CommandText = "SELECT ID,Name FROM Location WHERE InActive=0 ORDER BY Name"
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read()
                cmbLocation.Items.Add(New ListItem(dr("ID"), dr("Name")))
            End While
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub

    ''' <summary>
    ''' Resets only the cost input boxes and leaves the grid as is.
    ''' </summary>
    Private Sub ClearCost()
        cmbLocation.SelectedIndex = -1
        txtStandardCost.Text = ""
        txtCostID.Text = ""
    End Sub

    ''' <summary>
    ''' Rebuilds the cost grid for the Operation whose id is in txtID, on its own connection rather
    ''' than MDI.DBConn. The column order is fixed because dgCost_CellClick reads it by index: 0 is
    ''' the hidden cost row id, 1 the hidden location id and 3 the standard cost.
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
            ' grid with the same eight columns.
            dgCost.Rows.Clear()
            dgCost.ColumnCount = 8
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

            dgCost.Columns(4).HeaderText = "OH Cost"
            dgCost.Columns(4).SortMode = DataGridViewColumnSortMode.Automatic
            dgCost.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgCost.Columns(4).ReadOnly = True
            dgCost.Columns(4).DefaultCellStyle.Format = "N4"

            dgCost.Columns(5).HeaderText = "Total Cost"
            dgCost.Columns(5).SortMode = DataGridViewColumnSortMode.Automatic
            dgCost.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgCost.Columns(5).ReadOnly = True
            dgCost.Columns(5).DefaultCellStyle.Format = "N4"

            dgCost.Columns(6).HeaderText = "Entered"
            dgCost.Columns(6).SortMode = DataGridViewColumnSortMode.Automatic
            dgCost.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgCost.Columns(6).ReadOnly = True

            dgCost.Columns(7).HeaderText = "Edited"
            dgCost.Columns(7).SortMode = DataGridViewColumnSortMode.Automatic
            dgCost.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgCost.Columns(7).ReadOnly = True

            dgCost.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            dgCost.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            dgCost.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            ' ISNULL turns missing cost values into 0, so the N4 format shows 0.0000. The LEFT
            ' JOIN keeps a cost row even when its location row is missing, which leaves the
            ' location cells empty.
            sql = "SELECT OperationCost.ID,Location.ID AS LocationID,Location.Name AS LocationName,ISNULL(OperationCost.StandardCost,0) AS StandardCost,ISNULL(OperationCost.OHCost,0) AS OHCost,ISNULL(OperationCost.TotalCost,0) AS TotalCost,OperationCost.EnteredBy,OperationCost.EnteredDate,OperationCost.EditedBy,OperationCost.EditedDate FROM OperationCost LEFT JOIN Location ON OperationCost.LocationID=Location.ID WHERE OperationCost.OperationID=@OperationID ORDER BY Location.Name"

            cmd.CommandText = sql
            ' The id is taken as BigInt straight from the text box, so the query depends on txtID
            ' holding the loaded record's id.
            cmd.Parameters.Add(New SqlParameter("@OperationID", SqlDbType.BigInt)).Value = txtID.Text
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read = True
                Dim i As Long = dgCost.Rows.Add()
                dgCost.Rows.Item(i).Cells(0).Value = dr.Item("ID")
                dgCost.Rows.Item(i).Cells(1).Value = dr.Item("LocationID")
                dgCost.Rows.Item(i).Cells(2).Value = dr.Item("LocationName")
                dgCost.Rows.Item(i).Cells(3).Value = dr.Item("StandardCost")
                dgCost.Rows.Item(i).Cells(4).Value = dr.Item("OHCost")
                dgCost.Rows.Item(i).Cells(5).Value = dr.Item("TotalCost")
                ' Who and when are combined as "by - date" for display only.
                dgCost.Rows.Item(i).Cells(6).Value = dr.Item("EnteredBy") & " - " & dr.Item("EnteredDate")
                dgCost.Rows.Item(i).Cells(7).Value = dr.Item("EditedBy") & " - " & dr.Item("EditedDate")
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
        ' A negative row index comes from a header click; that clears the cost inputs instead.
        If e.RowIndex >= 0 Then
            Dim selectedRow As DataGridViewRow = dgCost.Rows(e.RowIndex)
            ' The hidden row id goes into txtCostID, which btnCostSave_Click passes as @ID so this
            ' row is updated rather than a new one added.
            txtCostID.Text = selectedRow.Cells(0).Value
            LoadItemInCombo(cmbLocation, selectedRow.Cells(1).Value, True)
            ' Shown with four decimals, so 12.5 becomes 12.5000.
            txtStandardCost.Text = Format(selectedRow.Cells(3).Value, "0.0000")
        Else
            ClearCost()
        End If
    End Sub

    Private Sub btnCostSave_Click(sender As Object, e As EventArgs) Handles btnCostSave.Click
        Try
            ' A cost row needs a location, a cost and a saved Operation id. Otherwise the click
            ' does nothing.
            If cmbLocation.Text <> "" And txtStandardCost.Text <> "" And txtID.Text <> "" Then
                Using Conn As New SqlConnection(MDI.DBConnectionString)
                    Conn.Open()
                    Dim cmd As New SqlCommand("", Conn)
                    Dim sql As String

                    ' Counts the other cost rows of this Operation at the same location, leaving
                    ' out the row being edited. Re-saving row 5 at its own location counts 0 and
                    ' passes. Adding a second row at that location counts 1 and is refused.
                    sql = "SELECT ISNULL(COUNT(ID),0) FROM OperationCost WHERE LocationID=@LocationID AND OperationID=@OperationID AND ID<>@ID"
                    cmd.Parameters.AddWithValue("LocationID", CType(cmbLocation.SelectedItem, ListItem).ID.ToString)
                    cmd.Parameters.AddWithValue("ID", GetValue(txtCostID.Text))
                    cmd.Parameters.AddWithValue("OperationID", txtID.Text)
                    cmd.CommandText = sql
                    Dim ii As Double = GetValue(cmd.ExecuteScalar)
                    If ii > 0 Then
                        MsgBox("This Location already exists for this Operation Costing.", MsgBoxStyle.OkOnly, "Already Exists")
                    Else
                        ' The log insert runs before the UPDATE so StandardCost still holds the
                        ' old value. It logs only when an existing row's cost changes: 10 to 12
                        ' logs old 10 and new 12, while re-saving 10 logs nothing.
                        sql = "INSERT INTO EditLog (EditDate, EditBy, Item, FieldName, ItemID, OldValue, NewValue)
                                SELECT GETDATE(),@EditedBy,'Operation Cost','Standard Cost',ID,StandardCost,@StandardCost FROM OperationCost WHERE StandardCost<>@StandardCost AND ID=@ID;"
                        ' If @ID matches an existing row, the UPDATE changes it and @@ROWCOUNT is
                        ' 1. Otherwise nothing is updated and a new row is inserted, with the
                        ' current user as both entered-by and edited-by.
                        sql &= "UPDATE OperationCost SET StandardCost=@StandardCost,EditedDate=GETDATE(),EditedBy=@EditedBy WHERE ID=@ID;
                            IF @@ROWCOUNT > 0 BEGIN
                                SELECT @ID;
                            END
                            ELSE BEGIN
                                INSERT INTO OperationCost (OperationID,LocationID,StandardCost,EnteredDate,EnteredBy,EditedDate,EditedBy) VALUES(@OperationID,@LocationID,@StandardCost,GETDATE(),@EditedBy,GETDATE(),@EditedBy);
                                SELECT @@IDENTITY;
                            END"
                        ' These parameters join the same command that ran the duplicate check, so
                        ' the batch also reuses its LocationID, ID and OperationID values.
                        cmd.Parameters.AddWithValue("StandardCost", GetValue(txtStandardCost.Text))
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
            Me.HandleException("Error saving Operation Cost.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the selected cost row. In the same batch, an EditLog entry marked DELETED with empty
    ''' old and new values is written first. With no row selected, the click only clears the inputs
    ''' and reloads the grid.
    ''' </summary>
    Private Sub btnCostDelete_Click(sender As Object, e As EventArgs) Handles btnCostDelete.Click
        Try
            If txtCostID.Text <> "" Then
                Using Conn As New SqlConnection(MDI.DBConnectionString)
                    Conn.Open()
                    Dim cmd As New SqlCommand("", Conn)
                    Dim sql As String

                    sql = "INSERT INTO EditLog (EditDate, EditBy, Item, FieldName, ItemID, OldValue, NewValue) VALUES (GETDATE(),@EditedBy,'Operation Cost','DELETED',@ID,'','');"
                    sql &= "DELETE FROM OperationCost WHERE ID=@ID"
                    cmd.Parameters.AddWithValue("ID", GetValue(txtCostID.Text))
                    cmd.Parameters.AddWithValue("EditedBy", MDI.CURRENTUSER)

                    cmd.CommandText = sql
                    cmd.ExecuteNonQuery()
                End Using
            End If
            ClearCost()
            RefreshGridViewCost()
        Catch ex As Exception
            Me.HandleException("Error deleting Operation Cost.", ex)
        End Try
    End Sub

    ''' <summary>
    ''' Empties txtCostID as well, so the next save carries no selected row id.
    ''' </summary>
    Private Sub btnCostNew_Click(sender As Object, e As EventArgs) Handles btnCostNew.Click
        ClearCost()
    End Sub

End Class
