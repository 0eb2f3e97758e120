' A form for creating, editing and deleting component types. A combo box lists every ComponentType
' row by name, and choosing an entry loads that record by ID into the text fields. Save copies the
' fields into the held ComponentType, checks that the name is not taken, saves it, then rebuilds
' the list and reloads the saved record. The _ComponentType field holds the current record; New
' and a successful delete replace it with a fresh instance. Delete works from the ID shown in
' txtID, not from the held object.
Imports System.Data.SqlClient

Public Class ComponentTypeEntryEdit
    Private _ComponentType As New ComponentType
    Private _monitor As New SaveMonitor(Me, Nothing)

    Private Sub LoadItems()
        Dim conComponentType As New SqlCommand
        Dim drComponentType As SqlDataReader
        Try
            ' Clearing first keeps reloads after a save or delete from adding duplicate entries.
            cmbItem.Items.Clear()
            conComponentType.Connection = MDI.DBConn
            OpenDBConnection()
            conComponentType.CommandText = "SELECT ID,Name FROM ComponentType ORDER BY Name"
            drComponentType = conComponentType.ExecuteReader
            While drComponentType.Read()
                ' Each entry keeps the row ID as a string for cmbItem_SelectedIndexChanged to
                ' parse, and shows the Name.
                cmbItem.Items.Add(New ListItem(CStr(drComponentType.Item("ID")), CStr(drComponentType.Item("Name"))))
            End While
            drComponentType.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            ' This runs even when the query fails, which is reported only in a message box.
            CloseDBConnection()
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNew.Click
        ClearForm()
        _ComponentType = New ComponentType
        ' If this changes the selection, SelectedIndexChanged clears the form again and loads
        ' nothing, because the index is negative.
        cmbItem.SelectedIndex = -1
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
        ' The name is the only required field. The Save button is enabled or disabled to match the
        ' result.
        Me.Validator.Clear()
        If txtName.Text.Length = 0 Then Me.Validator.SetError(txtName, "required")
        btnSave.Enabled = Not Validator.HasErrors
        Return Not Validator.HasErrors
    End Function
    Private Sub _GetUserEdits()
        If _ComponentType Is Nothing Then _ComponentType = New ComponentType
        With _ComponentType
            .Name = txtName.Text
            .Description = txtDescription.Text
        End With
    End Sub

    Public Sub LoadById(ByVal ID As Integer)
        _ComponentType = New ComponentType(ID)
        _FillData()
    End Sub

    Private Sub _FillData()
        With _ComponentType
            txtID.Text = .id
            txtName.Text = .Name
            txtDescription.Text = .Description
            ' For example, an enteredBy of "jd" gives "jd - " followed by the entered date.
            txtEntered.Text = .enteredBy & " - " & .enteredDate
            txtEdited.Text = .editedBy & " - " & .editedDate
        End With
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        If Not _Validate() Then Exit Sub
        Try
            _GetUserEdits()
            ' This runs after _GetUserEdits, so the check uses the name just typed.
            If _ComponentType.NameOK Then
                _ComponentType.Save(MDI.CURRENTUSER)
                _monitor.SignalSave(btnSave)
                LoadItems()
                ' This comes after LoadItems, so the fields show the stored record, including its
                ' ID and audit text, after the list is rebuilt.
                LoadById(_ComponentType.id)
            Else
                MessageBox.Show("This name is already in use.", "Cannot Save", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            End If

        Catch ex As Exception
            HandleException(Me, "Error saving Component Type.", ex)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete.Click
        Using f As New YesNoPrompt()
            f.ShowDialog("Confirm Deletion", "Are you sure you want to delete this Item?", Nothing)
            ' Leaving here still disposes the prompt through Using.
            If Not f.choice Then Exit Sub
        End Using

        ' An empty ID means no record is loaded, so nothing is deleted. A False result from Delete
        ' is reported as the type being in use.
        If Not txtID.Text = "" Then
            If Not ComponentType.Delete(CInt(txtID.Text)) Then
                MessageBox.Show("This Item cannot be deleted because it is used by one or more Components.", "Cannot Delete", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Else
                ClearForm()
                _ComponentType = New ComponentType
                LoadItems()
            End If
        End If
    End Sub

    Private Sub FormEntryEdit_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.Left = 0
        Me.Top = 0
        LoadItems()
        UpdatePerPermissions(User.current.GeneratePermissionFunc)
    End Sub

    Public Sub UpdatePerPermissions(ByVal permFunc As Func(Of String, Boolean))
        btnDelete.Enabled = permFunc("Component Type Delete")
    End Sub

    Private Sub cmbItem_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbItem.SelectedIndexChanged
        ClearForm()
        If Not cmbItem.SelectedIndex < 0 Then
            ' An entry with an empty ID string is skipped rather than parsed by CInt.
            If Not CType(cmbItem.SelectedItem, ListItem).ID.ToString = "" Then
                LoadById(CInt(CType(cmbItem.SelectedItem, ListItem).ID.ToString))
            End If
        End If
    End Sub

    Private Sub txtName_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtName.TextChanged
        ' This updates the name error on each keystroke without clearing other errors the way
        ' _Validate does.
        Validator.SetError(txtName, If((txtName.Text.Length <> 0), Nothing, "required"))
        btnSave.Enabled = Not Validator.HasErrors

    End Sub

End Class
