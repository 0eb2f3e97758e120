' Form for creating, editing and deleting schedule day records. A combo lists every record by
' name, and picking one loads it into the text boxes through LoadById and _FillData. Save copies
' the boxes back into the form-level _ScheduleDay object, which is the state the handlers share.
' New and a successful Delete replace that object with an empty one, so the next save starts a
' fresh record. Saving runs validation, then a name uniqueness check, then writes the record,
' refreshes the combo and reloads the saved record so the ID and audit boxes show stored values.
Imports System.Data.SqlClient

Public Class ScheduleDayEntryEdit
    ' form level ScheduleDay variable
    Private _ScheduleDay As New ScheduleDay
    Private _monitor As New SaveMonitor(Me, Nothing)

    Private Sub LoadItems()
        Dim comm As New SqlCommand
        Try
            ' Clearing first keeps a reload after save or delete from duplicating entries; each
            ' ListItem carries the ID that the combo handler later reads back.
            cmbItem.Items.Clear()

            comm.Connection = MDI.DBConn
            OpenDBConnection()

            comm.CommandText = "SELECT ID,Name FROM ScheduleDay ORDER BY Name"

            Dim reader As SqlDataReader = comm.ExecuteReader()
            Do While reader.Read()
                cmbItem.Items.Add(New ListItem(CStr(reader("ID")), CStr(reader("Name"))))
            Loop
            reader.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString())
        Finally
            ' In Finally so the shared connection is closed whether the query succeeds or throws.
            CloseDBConnection()
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub


    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ' Setting SelectedIndex to -1 below raises cmbItem_SelectedIndexChanged, which clears the
        ' form again but loads nothing because the index is negative.
        ClearForm()
        ' create a new ScheduleDay object
        _ScheduleDay = New ScheduleDay
        ' unselect any selected item in the combo
        cmbItem.SelectedIndex = -1
        ' set focus to name control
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
        ' Name is the only required field; an error here makes HasErrors true, which disables
        ' Save.
        If txtName.Text.Length = 0 Then Validator.SetError(txtName, "required")
        btnSave.Enabled = Not Validator.HasErrors
        Return Not Validator.HasErrors
    End Function

    Private Sub _GetUserEdits()
        ' Guards against a Nothing object so Save always has a target for the edits.
        If _ScheduleDay Is Nothing Then _ScheduleDay = New ScheduleDay
        With _ScheduleDay
            .Name = txtName.Text
            .Description = txtDescription.Text
        End With
    End Sub

    Public Sub LoadById(ByVal ID As Integer)
        ' create a new ScheduleDay and fill it from the DB
        _ScheduleDay = New ScheduleDay(ID)

        ' update the form
        _FillData()
    End Sub

    Private Sub _FillData()
        With _ScheduleDay
            ' here is where we load the data into the form
            txtID.Text = CStr(.id)
            txtName.Text = .Name
            txtDescription.Text = .Description
            ' Audit boxes show the user and the date joined by " - ".
            txtEntered.Text = .enteredBy & " - " & CStr(.enteredDate)
            txtEdited.Text = .editedBy & " - " & CStr(.editedDate)
        End With
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Validation runs before any edits are copied into the object.
        If Not _Validate() Then Exit Sub
        Try
            _GetUserEdits()
            ' On a duplicate name the object keeps the copied edits but nothing is written, and
            ' the combo and form stay as they are.
            If _ScheduleDay.NameOK() Then
                _ScheduleDay.Save(MDI.CURRENTUSER)
                _monitor.SignalSave(btnSave)
                ' reload my combo in case something changed
                LoadItems()
                ' reload my current scheduleday
                LoadById(_ScheduleDay.id)
            Else
                MessageBox.Show("This name is already in use.", "Cannot Save", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            End If
        Catch ex As Exception
            HandleException(Me, "Error saving Schedule Day.", ex)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Using confirmation As New YesNoPrompt()
            confirmation.ShowDialog("Confirm Deletion", "Are you sure you want to delete this Item?", Nothing)
            If Not confirmation.choice Then Exit Sub
        End Using

        ' An empty ID box means a record that was never saved or loaded, so there is nothing to
        ' delete; a False result from Delete is reported as the record still being used by
        ' schedules.
        If Not txtID.Text = "" Then
            If Not ScheduleDay.Delete(CInt(txtID.Text)) Then
                MessageBox.Show("This Item cannot be deleted because it is used by one or more Schedules.", "Cannot Delete", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Else
                ' clear form and ScheduleDay object
                ClearForm()
                _ScheduleDay = New ScheduleDay
                ' reload the combobox
                LoadItems()
            End If
        End If
    End Sub

    Private Sub FormEntryEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Left = 0
        Me.Top = 0

        LoadItems()

        ' Delete is enabled only when the current user's permission function allows "Schedule Day
        ' Delete".
        UpdatePerPermissions(User.current.GeneratePermissionFunc())
    End Sub

    Public Sub UpdatePerPermissions(ByVal permFunc As Func(Of String, Boolean))
        btnDelete.Enabled = permFunc.Invoke("Schedule Day Delete")
    End Sub

    Private Sub cmbItem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbItem.SelectedIndexChanged
        ClearForm()
        If cmbItem.SelectedIndex >= 0 Then
            Dim ID As String = CType(cmbItem.SelectedItem, ListItem).ID.ToString()
            If Not ID = "" Then
                LoadById(CInt(ID))
            End If
        End If
    End Sub

    Private Sub txtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.TextChanged
        ' Live check on each keystroke: any text clears the error, empty text sets it, and Save is
        ' enabled or disabled to match.
        Validator.SetError(txtName, If(txtName.Text.Length <> 0, Nothing, "required"))
        btnSave.Enabled = Not Validator.HasErrors
    End Sub

End Class
