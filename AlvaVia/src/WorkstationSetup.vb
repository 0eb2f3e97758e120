''' <summary>
''' Lets the user set this workstation's name and default location, both kept in My.Settings. On
''' load the form moves to the screen's top-left, fills the location list from active Location rows,
''' and only then selects the saved default, which needs the list already filled.
''' </summary>
Public Class WorkstationSetup
#Region "Form Load"
    Private Sub LoadLocations()
        Dim cm As New SqlClient.SqlCommand
        Try
            cmbLocation.Items.Clear()

            ' Uses the shared MDI.DBConn; the Finally block closes it even after an error, which
            ' is shown in a message box.
            cm.Connection = MDI.DBConn
            OpenDBConnection()
            cm.CommandText = "SELECT ID,Name FROM Location WHERE InActive=0 ORDER BY Name"
            Dim dr As SqlClient.SqlDataReader = cm.ExecuteReader()
            Do While dr.Read()
                cmbLocation.Items.Add(New ListItem(CStr(dr("ID")), CStr(dr("Name"))))
            Loop
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    Private Sub WorkstationSetup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Left = 0
        Me.Top = 0
        LoadLocations()
        txtWorkstationName.Text = My.Settings.WorkstationName
        If My.Settings.DefaultLocation <> "" Then
            LoadItemInCombo(cmbLocation, My.Settings.DefaultLocation, True)
        End If
    End Sub

#End Region
#Region "Save"
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If txtWorkstationName.Text <> "" Then
            My.Settings.WorkstationName = txtWorkstationName.Text
        Else
            My.Settings.WorkstationName = ""
        End If
        ' With nothing selected, the previously saved default location is left unchanged.
        If cmbLocation.SelectedIndex >= 0 Then
            My.Settings.DefaultLocation = CType(cmbLocation.SelectedItem, ListItem).ID.ToString
        End If
        My.Settings.Save()
    End Sub
#End Region
End Class
