''' <summary>
''' Edits date block records: a combo box lists each record by name, choosing one loads it into the
''' text boxes, and Save copies the typed values into the held DateBlock before saving it. The
''' _DateBlock field is the state shared by every handler. New, Delete and each load replace it, and
''' _GetUserEdits writes into whichever instance is current. So a save applies to the last loaded
''' record, or to a fresh object after New. After a save or delete the list is reloaded so its names
''' stay current.
''' </summary>
Public Class DateBlockEntryEdit
    Dim _DateBlock As New DateBlock
    Dim _monitor As New SaveMonitor(Me, Nothing)

    Private Sub LoadItems()
        Dim cmd As New SqlClient.SqlCommand

        Try
            cmbItem.Items.Clear()

            cmd.Connection = MDI.DBConn

            ' The command uses the shared MDI.DBConn, and the Finally block closes it whether the
            ' read succeeds or throws.
            OpenDBConnection()

            cmd.CommandText = "SELECT ID,Name FROM DateBlock ORDER BY Name"
            Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader

            Do While dr.Read
                ' Each row becomes a ListItem holding ID and Name; cmbItem_SelectedIndexChanged
                ' later reads that ID back to load the record.
                Me.cmbItem.Items.Add(New ListItem(dr("ID"), dr("Name")))
            Loop

            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try

    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        ClearForm()
        _DateBlock = New DateBlock

        ' If an item was selected, this raises SelectedIndexChanged, whose handler clears the form
        ' and stops at its negative-index check.
        Me.cmbItem.SelectedIndex = -1
        txtName.Focus()
    End Sub

    Private Sub ClearForm()
        txtID.Text = ""
        txtName.Text = ""
        txtDescription.Text = ""
        txtEntered.Text = ""
        txtEdited.Text = ""
    End Sub

    Private Function _Validate() As Boolean
        Validator.Clear()

        ' The name is the only required field; an empty name leaves Save disabled.
        If txtName.Text.Length = 0 Then Validator.SetError(txtName, "required")

        btnSave.Enabled = Not Validator.HasErrors

        Return Not Validator.HasErrors
    End Function

    Private Sub _GetUserEdits()
        If _DateBlock Is Nothing Then _DateBlock = New DateBlock

        With _DateBlock
            .Name = txtName.Text
            .Description = txtDescription.Text
        End With
    End Sub

    Public Sub LoadById(ID As Integer)
        _DateBlock = New DateBlock(ID)
        _FillData()
    End Sub

    Private Sub _FillData()
        With _DateBlock
            txtID.Text = .id
            txtName.Text = .Name
            txtDescription.Text = .Description
            txtEntered.Text = .enteredBy + " - " + CStr(.enteredDate)
            txtEdited.Text = .editedBy + " - " + CStr(.editedDate)
        End With
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If Not _Validate() Then Exit Sub

        Try
            _GetUserEdits()

            ' NameOK runs after the edits are copied, so it checks the name as typed; a clash
            ' shows a message and nothing is saved.
            If _DateBlock.NameOK Then 'ok to save!
                _DateBlock.Save(MDI.CURRENTUSER)

                _monitor.SignalSave(btnSave)

                ' Reloading the list picks up a new or renamed entry, and LoadById re-reads the
                ' record by its id, refreshing the entered and edited stamps.
                LoadItems()
                LoadById(_DateBlock.id)
            Else
                MessageBox.Show("This name is already in use.", "Cannot Save", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch ex As Exception
            HandleException(Me, "Error saving Date Block.", ex)
        End Try
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Using f As New YesNoPrompt
            f.ShowDialog("Confirm Deletion", "Are you sure you want to delete this Item?", Nothing)
            If Not f.choice Then Exit Sub
        End Using

        ' An empty ID means no record has been loaded, so nothing is deleted.
        If txtID.Text <> "" Then
            If Not DateBlock.Delete(CInt(txtID.Text)) Then
                MessageBox.Show("This Item cannot be deleted because it is used by one or more Schedules.", "Cannot Delete", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ClearForm()
                _DateBlock = New DateBlock
                LoadItems()
            End If
        End If
    End Sub

    Private Sub FormEntryEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Left = 0
        Me.Top = 0

        LoadItems()

        ' The Delete button stays enabled only when the current user holds the "Date Block Delete"
        ' permission.
        UpdatePerPermissions(User.current.GeneratePermissionFunc())
    End Sub

    Public Sub UpdatePerPermissions(permFunc As Func(Of String, Boolean))
        btnDelete.Enabled = permFunc.Invoke("Date Block Delete")
    End Sub

    Private Sub cmbItem_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbItem.SelectedIndexChanged
        ClearForm()

        If cmbItem.SelectedIndex < 0 Then Exit Sub

        If CType(cmbItem.SelectedItem, ListItem).ID.ToString <> "" Then
            LoadById(CInt(CType(cmbItem.SelectedItem, ListItem).ID.ToString))
        End If
    End Sub

    Private Sub txtName_TextChanged(sender As Object, e As EventArgs) Handles txtName.TextChanged
        ' Runs on every keystroke, so Save enables as soon as the name is non-empty; passing
        ' Nothing clears the error.
        Me.Validator.SetError(txtName, If(txtName.Text.Length = 0, "required", Nothing))

        btnSave.Enabled = Not Validator.HasErrors
    End Sub

End Class
