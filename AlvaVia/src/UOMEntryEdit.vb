Imports System.Data.SqlClient

Public Class UOMEntryEdit
    ''' <summary>
    ''' The UOM being edited. A new instance stands for a record not yet saved; it is replaced on
    ''' load, New and delete.
    ''' </summary>
    Private _UOM As New UOM
    ''' <summary>
    ''' Signalled with the save button after each successful save.
    ''' </summary>
    Private _monitor As New SaveMonitor(Me, Nothing)

    ''' <summary>
    ''' Lists every UOM by name, with no "(All)" entry, for picking the record to edit. Rebuilding
    ''' the list leaves nothing selected.
    ''' </summary>
    Private Sub LoadItems()
        Dim cmd As New SqlCommand
        Try
            cmbItem.Items.Clear()
            cmd.Connection = MDI.DBConn
            OpenDBConnection()
            cmd.CommandText = "SELECT ID,Name FROM UOM ORDER BY Name"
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
        ' The fields are cleared and a blank UOM is set before the selection is dropped. The
        ' selection-change handler then returns early on index -1, leaving the form empty for
        ' typing.
        ClearForm()
        _UOM = New UOM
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
    ''' The only rule is a non-empty name. The save button is enabled or disabled to match the
    ''' result.
    ''' </summary>
    Private Function _Validate() As Boolean
        Validator.Clear()
        If txtName.Text.Length = 0 Then Validator.SetError(txtName, "required")
        btnSave.Enabled = Not Validator.HasErrors
        Return Not Validator.HasErrors
    End Function

    ''' <summary>
    ''' Only Name and Description are copied from the form; the ID and entry/edit details stay as
    ''' loaded on the object.
    ''' </summary>
    Private Sub _GetUserEdits()
        If _UOM Is Nothing Then _UOM = New UOM
        With _UOM
            .Name = txtName.Text
            .Description = txtDescription.Text
        End With
    End Sub

    Public Sub LoadById(ByVal ID As Integer)
        ' Replaces the current object with one built from the ID and shows its fields, including
        ' who entered and edited it.
        _UOM = New UOM(ID)
        _FillData()
    End Sub

    Private Sub _FillData()
        With _UOM
            txtID.Text = .id
            txtName.Text = .Name
            txtDescription.Text = .Description
            txtEntered.Text = .enteredBy & " - " & .enteredDate
            txtEdited.Text = .editedBy & " - " & .editedDate
        End With
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        If Not _Validate() Then Exit Sub
        Try
            _GetUserEdits()
            ' Saving only happens when NameOK passes; otherwise the object keeps the edits and
            ' nothing is written.
            If _UOM.NameOK Then
                _UOM.Save(MDI.CURRENTUSER)
                _monitor.SignalSave(btnSave)
                ' After the list is rebuilt, the record is reloaded by its ID so the form shows
                ' the stored ID and entry/edit details.
                LoadItems()
                LoadById(_UOM.id)
            Else
                MessageBox.Show("This name is already in use.", "Cannot Save", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            End If
        Catch ex As Exception
            Me.HandleException("Error saving UOM.", ex)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete.Click
        Using f As New YesNoPrompt()
            f.ShowDialog("Confirm Deletion", "Are you sure you want to delete this Item?", Nothing)
            If Not f.choice Then Exit Sub
        End Using

        ' The confirmation is asked first, but only a record with an ID is deleted. A blank form
        ' passes the prompt and does nothing. A False result from Delete keeps the form as it is.
        If txtID.Text <> "" Then
            If Not UOM.Delete(CInt(txtID.Text)) Then
                MessageBox.Show("This Item cannot be deleted.", "Cannot Delete", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Else
                ClearForm()
                _UOM = New UOM
                LoadItems()
            End If
        End If
    End Sub

    Private Sub FormEntryEdit_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.Left = 0
        Me.Top = 0
        LoadItems()
        ' The delete button follows the current user's "UOM Delete" permission.
        UpdatePerPermissions(User.current.GeneratePermissionFunc)
    End Sub

    Public Sub UpdatePerPermissions(ByVal permFunc As Func(Of String, Boolean))
        btnDelete.Enabled = permFunc("UOM Delete")
    End Sub

    Private Sub cmbItem_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbItem.SelectedIndexChanged
        ' Clearing first means a dropped selection (index -1) leaves the fields empty instead of
        ' showing the previous record.
        ClearForm()
        If cmbItem.SelectedIndex < 0 Then Exit Sub
        If CType(cmbItem.SelectedItem, ListItem).ID.ToString <> "" Then
            LoadById(CInt(CType(cmbItem.SelectedItem, ListItem).ID.ToString))
        End If
    End Sub

    Private Sub txtName_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtName.TextChanged
        ' Same rule as _Validate, applied as the user types, so Save is enabled as soon as a name
        ' is present.
        Validator.SetError(txtName, If(txtName.Text.Length <> 0, Nothing, "required"))
        btnSave.Enabled = Not Validator.HasErrors
    End Sub

End Class
