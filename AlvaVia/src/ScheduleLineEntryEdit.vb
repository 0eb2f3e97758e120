Public Class ScheduleLineEntryEdit
    ''' <summary>
    ''' Holds the record being edited; New and a successful delete replace it with a fresh
    ''' ScheduleLine, LoadById replaces it with a loaded one, and Save acts on whichever object it
    ''' holds at the time.
    ''' </summary>
    Private _ScheduleLine As New ScheduleLine
    Private _monitor As New SaveMonitor(Me, Nothing)

    ''' <summary>
    ''' Refills the selector with every schedule line's ID and Name in name order; any error is
    ''' shown in a message box, and the Finally block closes the connection whether or not the read
    ''' succeeded.
    ''' </summary>
    Private Sub LoadItems()
        Dim cmd As New SqlClient.SqlCommand
        Try
            cmbItem.Items.Clear()

            'Load cmb with values
            cmd.Connection = MDI.DBConn
            OpenDBConnection()
            cmd.CommandText = "SELECT ID,Name FROM ScheduleLine ORDER BY Name"
            Dim oread As SqlClient.SqlDataReader = cmd.ExecuteReader()
            'add items in loop
            Do While oread.Read
                ' Each ListItem keeps its ID, so cmbItem_SelectedIndexChanged can load the record
                ' from it.
                cmbItem.Items.Add(New ListItem(oread("ID"), oread("Name")))
            Loop
            oread.Close()
        Catch exp As Exception
            MessageBox.Show(exp.ToString())
        Finally
            CloseDBConnection()
        End Try
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        ClearForm()
        _ScheduleLine = New ScheduleLine
        ' Setting the index to -1 raises SelectedIndexChanged, which clears the form and then
        ' exits early because the index is negative.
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
        With Validator
            ' Earlier errors are cleared first, so only the current check decides the result, and
            ' the Save button's enabled state follows it.
            .Clear()
            If txtName.Text.Length = 0 Then .SetError(txtName, "required")

            btnSave.Enabled = Not .HasErrors
            Return Not .HasErrors
        End With
    End Function

    Private Sub _GetUserEdits()
        ' Only the name and description are copied, so the id and audit fields keep the values
        ' last loaded.
        If _ScheduleLine Is Nothing Then _ScheduleLine = New ScheduleLine
        With _ScheduleLine
            .Name = txtName.Text
            .Description = txtDescription.Text
        End With
    End Sub

    Public Sub LoadById(ByVal ID As Integer)
        _ScheduleLine = New ScheduleLine(ID)
        _FillData()
    End Sub

    Private Sub _FillData()
        With _ScheduleLine
            txtID.Text = .id
            txtName.Text = .Name
            txtDescription.Text = .Description
            ' Audit fields are shown as user and date joined by " - ".
            txtEntered.Text = .enteredBy & " - " & .enteredDate
            txtEdited.Text = .editedBy & " - " & .editedDate
        End With
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If _Validate() = False Then Exit Sub
        Try
            _GetUserEdits()
            ' The name is checked after the edits are copied, so NameOK tests the typed name; if
            ' it is a duplicate, an error is shown and nothing is saved.
            If _ScheduleLine.NameOK Then
                _ScheduleLine.Save(MDI.CURRENTUSER)
                _monitor.SignalSave(btnSave)
                ' The list is reloaded first so a new or renamed entry appears, and then the
                ' record is reloaded by its id to refresh the ID and audit text.
                Call LoadItems()
                Call LoadById(_ScheduleLine.id)
            Else
                MessageBox.Show("This name is already in use.", "Cannot Save", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Catch exp As Exception
            Me.HandleException("Error saving Schedule Line.", exp)
        End Try
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        Using choice As New YesNoPrompt
            choice.ShowDialog("Confirm Deletion", "Are you sure you want to delete this Item?", Nothing)
            ' Exit Sub inside Using still disposes the prompt.
            If choice.choice = False Then Exit Sub
        End Using

        ' An empty ID means no record is loaded, so there is nothing to delete; a False result
        ' from Delete is reported as the item being in use.
        If txtID.Text <> "" Then
            If ScheduleLine.Delete(txtID.Text) = False Then
                MessageBox.Show("This Item cannot be deleted because it is used by one or more Schedules.", "Cannot Delete", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ClearForm()
                _ScheduleLine = New ScheduleLine
                LoadItems()
            End If
        End If
    End Sub

    Private Sub FormEntryEdit_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Left = 0
        Me.Top = 0

        LoadItems()

        UpdatePerPermissions(User.current.GeneratePermissionFunc)
    End Sub

    Public Sub UpdatePerPermissions(permFunc As Func(Of String, Boolean))
        ' The Delete button is enabled only when the user's permission function grants this named
        ' right.
        btnDelete.Enabled = permFunc.Invoke("Schedule Line Delete")
    End Sub

    Private Sub cmbItem_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbItem.SelectedIndexChanged
        ClearForm()

        If cmbItem.SelectedIndex < 0 Then Exit Sub
        Dim rowID As String = CType(cmbItem.SelectedItem, ListItem).ID.ToString()
        If rowID <> "" Then
            Call LoadById(CInt(rowID))
        End If
    End Sub

    Private Sub txtName_TextChanged(sender As Object, e As EventArgs) Handles txtName.TextChanged
        Const MSG As String = "required"
        ' Length is used as a condition, so any nonzero length counts as True: "A" (length 1)
        ' clears the error, while an empty box sets "required" again, keeping Save in step as the
        ' user types.
        If txtName.Text.Length Then
            Validator.SetError(txtName, Nothing)
        Else
            Validator.SetError(txtName, MSG)
        End If

        btnSave.Enabled = Not Validator.HasErrors
    End Sub

End Class
