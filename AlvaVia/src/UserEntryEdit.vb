Imports System.Data.SqlClient

''' <summary>
''' Edits one row of Users at a time. _User is the record behind the fields, and it is replaced by
''' New, by a pick in cmbItem, and by the reload that follows every save.
''' </summary>
Public Class UserEntryEdit
    Private _User As New User
    Private _monitor As New SaveMonitor(Me, Nothing)

    ''' <summary>
    ''' Refills cmbItem with every user as ListItem(ID, UserName), sorted by name. The reader runs
    ''' on MDI.DBConn between OpenDBConnection and CloseDBConnection, and Finally runs the close
    ''' even when the query fails, in which case the error text is only shown in a message box.
    ''' </summary>
    Private Sub LoadItems()
        Dim cmd As New SqlCommand
        Try
            cmbItem.Items.Clear()
            cmd.Connection = MDI.DBConn
            OpenDBConnection()
            cmd.CommandText = "SELECT ID,UserName FROM Users ORDER BY UserName"
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read()
                cmbItem.Items.Add(New ListItem(dr("ID"), dr("UserName")))
            End While
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub

    ''' <summary>
    ''' Fills the checklist with every permission, sorted by name. _FillData ticks these items by
    ''' ID, so this must run before any user is loaded.
    ''' </summary>
    Private Sub LoadPermissions()
        Dim cmd As New SqlCommand
        Try
            clbPermissions.Items.Clear()
            cmd.Connection = MDI.DBConn
            OpenDBConnection()
            cmd.CommandText = "SELECT ID,Name FROM Permission ORDER BY Name"
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read()
                clbPermissions.Items.Add(New ListItem(dr("ID"), dr("Name")))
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
        _User = New User
        ' When a user was picked, setting -1 raises SelectedIndexChanged. That handler clears the
        ' form and stops at its index check, so no record is reloaded over the blank one.
        cmbItem.SelectedIndex = -1
        txtUserName.Focus()
    End Sub

    Private Sub ClearForm()
        txtID.Text = ""
        txtUserName.Text = ""
        txtPassword.Text = ""
        txtFirstName.Text = ""
        txtMiddleName.Text = ""
        txtLastName.Text = ""
        txtAddress1.Text = ""
        txtAddress2.Text = ""
        txtCity.Text = ""
        txtState.Text = ""
        txtZip.Text = ""
        txtEmail.Text = ""
        txtUserType.Text = ""
        chkInActive.Checked = False
        txtEntered.Text = ""
        txtEdited.Text = ""
        ' Only the ticks are removed; the permission items stay loaded for the next user.
        For i As Integer = 0 To clbPermissions.Items.Count - 1
            clbPermissions.SetItemChecked(i, False)
        Next
    End Sub

    ''' <summary>
    ''' Clear drops every earlier mark first, so an empty user name is the only error this check can
    ''' leave. While Validator.Enabled is False, nothing is marked and the check passes.
    ''' </summary>
    Private Function _Validate() As Boolean
        Validator.Clear()
        If txtUserName.Text.Length = 0 Then Validator.SetError(txtUserName, "required")
        btnSave.Enabled = Not Validator.HasErrors
        Return Not Validator.HasErrors
    End Function

    Private Sub _GetUserEdits()
        If _User Is Nothing Then _User = New User
        With _User
            .username = txtUserName.Text
            ' Stored encrypted with MDI.EncryptionKey. _FillData decrypts with the same key, so
            ' the field shows plain text again after a reload.
            .password = passwordEncrypt(txtPassword.Text, MDI.EncryptionKey)
            .firstName = txtFirstName.Text
            .middleName = txtMiddleName.Text
            .lastName = txtLastName.Text
            .address1 = txtAddress1.Text
            .address2 = txtAddress2.Text
            .city = txtCity.Text
            .state = txtState.Text
            .zip = txtZip.Text
            .email = txtEmail.Text
            .userType = txtUserType.Text
            .inactive = chkInActive.Checked
            ' Rebuilt from the ticked items on each call, so an unticked permission is simply
            ' absent; with nothing ticked, PermissionIds becomes an empty list.
            Dim ids As New List(Of Integer)
            For Each item As ListItem In clbPermissions.CheckedItems
                ids.Add(item.ID)
            Next
            .PermissionIds = ids
        End With
    End Sub

    Public Sub LoadById(ByVal ID As Integer)
        _User = New User(ID)
        _FillData()
    End Sub

    Private Sub _FillData()
        With _User
            txtID.Text = .id
            txtUserName.Text = .username
            txtPassword.Text = passwordDecrypt(.password, MDI.EncryptionKey)
            txtFirstName.Text = .firstName
            txtMiddleName.Text = .middleName
            txtLastName.Text = .lastName
            txtAddress1.Text = .address1
            txtAddress2.Text = .address2
            txtCity.Text = .city
            txtState.Text = .state
            txtZip.Text = .zip
            txtEmail.Text = .email
            txtUserType.Text = .userType
            chkInActive.Checked = .inactive
            ' Both parts are joined even when they are empty, so a record without them shows " -
            ' ".
            txtEntered.Text = .enteredBy & " - " & .enteredDate
            txtEdited.Text = .editedBy & " - " & .editedDate
            ' Each item's tick is set from membership alone, which overwrites ticks left by the
            ' previous user. With ids {3, 7} and item IDs 1, 3, 5, 7, items at positions 1 and 3
            ' end ticked and positions 0 and 2 unticked.
            Dim ids As List(Of Integer) = .ListPermissionIds()
            For i As Integer = 0 To clbPermissions.Items.Count - 1
                clbPermissions.SetItemChecked(i, ids.Contains(CInt(CType(clbPermissions.Items(i), ListItem).ID)))
            Next
        End With
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        If Not _Validate() Then Exit Sub
        Try
            _GetUserEdits()
            ' User.Save writes the user and its permissions on the caller's transaction.
            Using cn As New SqlConnection(MDI.DBConnectionString)
                ' The save opens its own connection from MDI.DBConnectionString. If Save throws,
                ' tx is disposed without a commit and so rolled back, and nothing after it runs.
                cn.Open()
                Using tx As SqlTransaction = cn.BeginTransaction()
                    _User.Save(cn, tx)
                    tx.Commit()
                End Using
            End Using
            _monitor.SignalSave(btnSave)
            ' The list is refilled before the reload because clearing its items can reset the
            ' selection and, with it, the form. LoadById(_User.id) then shows what the database
            ' now holds; for a new user this relies on Save having set the id.
            LoadItems()
            LoadById(_User.id)
        Catch ex As Exception
            Me.HandleException("Error saving User.", ex)
        End Try
    End Sub

    Private Sub FormEntryEdit_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.Left = 0
        Me.Top = 0
        LoadItems()
        LoadPermissions()
    End Sub

    Private Sub cmbItem_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbItem.SelectedIndexChanged
        ClearForm()
        ' Clearing comes first so a switch never leaves fields from the previous record. An index
        ' of -1 occurs after New or when the list is refilled.
        If cmbItem.SelectedIndex < 0 Then Exit Sub
        If CType(cmbItem.SelectedItem, ListItem).ID.ToString <> "" Then
            LoadById(CInt(CType(cmbItem.SelectedItem, ListItem).ID.ToString))
        End If
    End Sub

    Private Sub txtUserName_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtUserName.TextChanged
        ' Runs on each keystroke, so Save is disabled as soon as the name becomes empty rather
        ' than only when Save is pressed.
        Validator.SetError(txtUserName, If(txtUserName.Text.Length <> 0, Nothing, "required"))
        btnSave.Enabled = Not Validator.HasErrors
    End Sub

End Class
