Imports System.Data.SqlClient

''' <summary>
''' File > Company Setup: edits the single Company row (the company's name, address and contacts
''' that head the reports, and the lowest program version allowed), then reloads the company setup.
''' </summary>
Public Class CompanySetup
    Private _monitor As New SaveMonitor(Me, Nothing)
    ''' <summary>
    ''' The ID of the row that LoadCompany read. Save's UPDATE targets only this row. When no row is
    ''' found, Save is disabled so that this value is never used.
    ''' </summary>
    Private _companyId As Integer

    Private Sub CompanySetup_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Left = 0
        Me.Top = 0
        LoadCompany()
    End Sub

    Private Sub LoadCompany()
        Try
            Using cn As New SqlConnection(MDI.DBConnectionString)
                cn.Open()
                ' The query has no filter and only the first row returned is read, so the form
                ' edits whichever Company row comes back first.
                Dim command As New SqlCommand("SELECT * FROM Company", cn)
                Using dReader As SqlDataReader = command.ExecuteReader()
                    If Not dReader.Read() Then
                        MessageBox.Show("Unable to find Company Setup Record!", "Error!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        btnSave.Enabled = False
                        Exit Sub
                    End If
                    _companyId = dReader("ID")
                    ' A NULL column makes its assignment throw, because DBNull does not convert to
                    ' String. The Catch then reports it, and the fields after it stay unfilled.
                    txtName.Text = dReader("Name")
                    txtAddress1.Text = dReader("Address1")
                    txtAddress2.Text = dReader("Address2")
                    txtCity.Text = dReader("City")
                    txtState.Text = dReader("State")
                    txtZip.Text = dReader("Zip")
                    txtPhone.Text = dReader("Phone")
                    txtFax.Text = dReader("Fax")
                    txtEmail.Text = dReader("Email")
                    txtWebsite.Text = dReader("Website")
                    txtMinAppVersion.Text = CStr(dReader("MinAppVersion"))
                End Using
            End Using
        Catch ex As Exception
            HandleException(Me, "Error loading Company Setup.", ex)
        End Try
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim sql As String = "UPDATE Company SET Name=@Name,Address1=@Address1,Address2=@Address2,City=@City,State=@State,Zip=@Zip,Phone=@Phone,Fax=@Fax,Email=@Email,Website=@Website,MinAppVersion=@MinAppVersion WHERE ID=@ID"
        Try
            Using cn As New SqlConnection(MDI.DBConnectionString)
                cn.Open()
                Dim command As New SqlCommand(sql, cn)
                With command.Parameters
                    .AddWithValue("@ID", _companyId)
                    .AddWithValue("@Name", txtName.Text)
                    .AddWithValue("@Address1", txtAddress1.Text)
                    .AddWithValue("@Address2", txtAddress2.Text)
                    .AddWithValue("@City", txtCity.Text)
                    .AddWithValue("@State", txtState.Text)
                    .AddWithValue("@Zip", txtZip.Text)
                    .AddWithValue("@Phone", txtPhone.Text)
                    .AddWithValue("@Fax", txtFax.Text)
                    .AddWithValue("@Email", txtEmail.Text)
                    .AddWithValue("@Website", txtWebsite.Text)
                    ' The parameters are built before ExecuteNonQuery, so non-numeric text such as
                    ' "abc" throws here and nothing is written. Text such as "2.4" is rounded by
                    ' CInt and stored as 2.
                    .AddWithValue("@MinAppVersion", CInt(txtMinAppVersion.Text))
                End With
                command.ExecuteNonQuery()
            End Using
            ' These run only after the UPDATE succeeds. LoadCompany re-reads the row, so the form
            ' shows what was stored, for example the rounded MinAppVersion.
            _monitor.SignalSave(btnSave)
            Login2.LoadReportingSetup()
            LoadCompany()
        Catch ex As Exception
            HandleException(Me, "Error saving Company Setup.", ex)
        End Try
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub
End Class
