' A form for browsing, adding, editing and deleting kit types. The combo box is filled from the
' KitType table, and choosing an entry loads that record into the text boxes through LoadById and
' _FillData. Saving validates the name, copies the edits into the held _KitType, checks that the
' name is not in use, saves, then reloads both the list and the record. _KitType is the shared
' current record; New, load and delete each replace it.
Imports System.ComponentModel
Imports System.Data.SqlClient

Public Class KitTypeEntryEdit
    Private _KitType As New KitType
    ''' <summary>
    ''' Built with this form and Nothing; after a successful save it is signalled with btnSave.
    ''' </summary>
    Private _monitor As New SaveMonitor(Me, Nothing)

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

    End Sub

#Region "Utility"

    ''' <summary>
    ''' Rebuilds the combo box from the database, ordered by name. Errors are shown in a message
    ''' box, and the Finally block closes the shared connection either way.
    ''' </summary>
    Private Sub LoadItems()
        Dim cmd As New SqlCommand
        Try

            cmbItem.Items.Clear()
            cmd.Connection = MDI.DBConn
            OpenDBConnection()
            cmd.CommandText = "SELECT ID,Name FROM KitType ORDER BY Name"
            Dim rdr As SqlDataReader = cmd.ExecuteReader
            Do While rdr.Read
                cmbItem.Items.Add(New ListItem(rdr("ID"), rdr("Name")))
            Loop
            rdr.Close()

        Catch exp As Exception
            MessageBox.Show(exp.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Me.ClearForm()
        _KitType = New KitType
        ' Setting the index to -1 raises SelectedIndexChanged, which clears the form and exits
        ' before loading anything.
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

    ''' <summary>
    ''' The name is the only required field. This also enables or disables btnSave, so a failed
    ''' check leaves Save disabled until the name changes.
    ''' </summary>
    Private Function _Validate() As Boolean
        Validator.Clear()

        If txtName.Text.Length = 0 Then Validator.SetError(txtName, "required")

        btnSave.Enabled = Not Validator.HasErrors()
        Return Not Validator.HasErrors()
    End Function

    Private Sub _GetUserEdits()
        ' Guards against a Nothing record so the edits always have a target.
        If _KitType Is Nothing Then _KitType = New KitType
        With _KitType
            .Name = txtName.Text
            .Description = txtDescription.Text
        End With
    End Sub

    Public Sub LoadById(ByVal ID As Integer)
        _KitType = New KitType(ID)
        Me._FillData()
    End Sub

    Private Sub _FillData()
        With _KitType
            txtID.Text = .id
            txtName.Text = .Name
            txtDescription.Text = .Description
            ' Audit fields are shown as "user - date".
            txtEntered.Text = .enteredBy & " - " & .enteredDate
            txtEdited.Text = .editedBy & " - " & .editedDate
        End With
    End Sub

#End Region

#Region "Save"

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click

        If Not _Validate() Then Exit Sub

        Try
            _GetUserEdits()

            ' If NameOK returns False, nothing is saved and the user is told the name is taken.
            If _KitType.NameOK() Then
                Me._KitType.Save(MDI.CURRENTUSER)
                Me._monitor.SignalSave(btnSave)
                ' Reloads the list so a new or renamed entry appears. LoadById then re-reads the
                ' record by the id that _KitType holds after Save, refreshing the ID and audit
                ' boxes.
                LoadItems()
                LoadById(_KitType.id)
            Else
                MessageBox.Show("This name is already in use.", "Cannot Save", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Catch exp As Exception
            Me.HandleException("Error saving Kit Type.", exp)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' Using disposes the prompt even when Exit Sub leaves early on a "no" answer.
        Using frmYesNoPrompt As New YesNoPrompt
            frmYesNoPrompt.ShowDialog("Confirm Deletion", "Are you sure you want to delete this Item?", Nothing)
            If Not frmYesNoPrompt.choice Then Exit Sub
        End Using

        ' A blank ID means the record was never saved, so nothing is deleted even after
        ' confirmation.
        If txtID.Text <> "" Then
            If Not KitType.Delete(CInt(txtID.Text)) Then
                MessageBox.Show("This Item cannot be deleted because it is used by one or more Kits." _
                                , "Cannot Delete", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                ClearForm()
                _KitType = New KitType
                LoadItems()
            End If
        End If
    End Sub
#End Region

    Private Sub FormEntryEdit_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Left = 0
        Me.Top = 0
        Me.LoadItems()
        ' Delete is enabled only if the current user's permission function allows "Kit Type
        ' Delete".
        Me.UpdatePerPermissions(User.current.GeneratePermissionFunc())
    End Sub

    Public Sub UpdatePerPermissions(ByVal permFunc As Func(Of String, Boolean))
        btnDelete.Enabled = permFunc("Kit Type Delete")
    End Sub

    Private Sub cmbItem_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbItem.SelectedIndexChanged
        Me.ClearForm()
        If cmbItem.SelectedIndex < 0 Then Exit Sub
        If CType(cmbItem.SelectedItem, ListItem).ID.ToString <> "" Then
            Me.LoadById(CInt(CType(cmbItem.SelectedItem, ListItem).ID.ToString))
        End If
    End Sub

    Private Sub txtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.TextChanged
        ' Re-validates on every keystroke so Save turns on as soon as a name is typed.
        Validator.SetError(txtName, If(txtName.Text.Length <> 0, Nothing, "required"))
        btnSave.Enabled = Not Validator.HasErrors()
    End Sub

End Class
