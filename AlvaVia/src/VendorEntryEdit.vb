Imports System.Data.SqlClient

''' <summary>
''' Follows the same pattern as the user screen, but for Vendor rows, and adds a name check on save
''' and a delete gated by the "Vendor Delete" permission.
''' </summary>
Public Class VendorEntryEdit
    Private _Vendor As New Vendor
    Private _monitor As New SaveMonitor(Me, Nothing)

    ''' <summary>
    ''' Refills cmbItem with every vendor as ListItem(ID, Name), sorted by name. The close in
    ''' Finally runs even when the query fails.
    ''' </summary>
    Private Sub LoadItems()
        Dim cmd As New SqlCommand
        Try
            cmbItem.Items.Clear()
            cmd.Connection = MDI.DBConn
            OpenDBConnection()
            cmd.CommandText = "SELECT ID,Name FROM Vendor ORDER BY Name"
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
        ClearForm()
        _Vendor = New Vendor
        ' Raises SelectedIndexChanged when a vendor was picked; its handler only clears the form
        ' because the index is below zero.
        cmbItem.SelectedIndex = -1
        txtName.Focus()
    End Sub

    Private Sub ClearForm()
        txtID.Text = ""
        txtName.Text = ""
        txtAddress1.Text = ""
        txtAddress2.Text = ""
        txtCity.Text = ""
        txtState.Text = ""
        txtZip.Text = ""
        txtPhone.Text = ""
        txtEmail.Text = ""
        chkInActive.Checked = False
        txtEntered.Text = ""
        txtEdited.Text = ""
    End Sub

    Private Function _Validate() As Boolean
        Validator.Clear()
        If txtName.Text.Length = 0 Then Validator.SetError(txtName, "required")
        btnSave.Enabled = Not Validator.HasErrors
        Return Not Validator.HasErrors
    End Function

    ''' <summary>
    ''' Copies the fields into _Vendor. The ID is not read from txtID, so _Vendor keeps the id it
    ''' was loaded or created with.
    ''' </summary>
    Private Sub _GetUserEdits()
        If _Vendor Is Nothing Then _Vendor = New Vendor
        With _Vendor
            .Name = txtName.Text
            .Address1 = txtAddress1.Text
            .Address2 = txtAddress2.Text
            .City = txtCity.Text
            .State = txtState.Text
            .Zip = txtZip.Text
            .Phone = txtPhone.Text
            .Email = txtEmail.Text
            .InActive = chkInActive.Checked
        End With
    End Sub

    Public Sub LoadById(ByVal ID As Integer)
        _Vendor = New Vendor(ID)
        _FillData()
    End Sub

    Private Sub _FillData()
        With _Vendor
            txtID.Text = .id
            txtName.Text = .Name
            txtAddress1.Text = .Address1
            txtAddress2.Text = .Address2
            txtCity.Text = .City
            txtState.Text = .State
            txtZip.Text = .Zip
            txtPhone.Text = .Phone
            txtEmail.Text = .Email
            chkInActive.Checked = .InActive
            txtEntered.Text = .enteredBy & " - " & .enteredDate
            txtEdited.Text = .editedBy & " - " & .editedDate
        End With
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        If Not _Validate() Then Exit Sub
        Try
            _GetUserEdits()
            ' A name already in use stops the save with a message; the edits stay on the form and
            ' nothing is written.
            If _Vendor.NameOK Then
                ' After a successful save, the list is refilled and the vendor is reloaded by the
                ' id the saved object now carries.
                _Vendor.Save(MDI.CURRENTUSER)
                _monitor.SignalSave(btnSave)
                LoadItems()
                LoadById(_Vendor.id)
            Else
                MessageBox.Show("This name is already in use.", "Cannot Save", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            End If
        Catch ex As Exception
            Me.HandleException("Error saving Vendor.", ex)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete.Click
        ' Any answer but Yes, including closing the prompt, leaves choice False and ends here. The
        ' prompt is disposed before the delete runs.
        Using f As New YesNoPrompt()
            f.ShowDialog("Confirm Deletion", "Are you sure you want to delete this Item?", Nothing)
            If Not f.choice Then Exit Sub
        End Using

        ' An empty txtID means the record was never saved, so there is nothing to delete and the
        ' click does nothing.
        If txtID.Text <> "" Then
            ' Delete reports a refusal as False rather than as an exception; on refusal the form
            ' keeps the record shown.
            If Not Vendor.Delete(CInt(txtID.Text)) Then
                MessageBox.Show("This Item cannot be deleted.", "Cannot Delete", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Else
                ClearForm()
                ' On success, the form, the object behind it and the list all drop the deleted
                ' vendor.
                _Vendor = New Vendor
                LoadItems()
            End If
        End If
    End Sub

    Private Sub FormEntryEdit_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.Left = 0
        Me.Top = 0
        LoadItems()
        ' Delete is enabled from the signed-in user's permissions only when the screen opens; a
        ' later sign-in changes it only if UpdatePerPermissions is called again.
        UpdatePerPermissions(User.current.GeneratePermissionFunc)
    End Sub

    Public Sub UpdatePerPermissions(ByVal permFunc As Func(Of String, Boolean))
        ' permFunc maps a permission name to whether it is granted; only the Delete button depends
        ' on it here.
        btnDelete.Enabled = permFunc("Vendor Delete")
    End Sub

    Private Sub cmbItem_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbItem.SelectedIndexChanged
        ClearForm()
        If cmbItem.SelectedIndex < 0 Then Exit Sub
        If CType(cmbItem.SelectedItem, ListItem).ID.ToString <> "" Then
            LoadById(CInt(CType(cmbItem.SelectedItem, ListItem).ID.ToString))
        End If
    End Sub

    Private Sub txtName_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtName.TextChanged
        ' Passing Nothing clears the mark, because Validator.SetError treats an empty message as
        ' no error.
        Validator.SetError(txtName, If(txtName.Text.Length <> 0, Nothing, "required"))
        btnSave.Enabled = Not Validator.HasErrors
    End Sub

End Class
