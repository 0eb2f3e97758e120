''' <summary>
''' Sign-in, shown as an MDI child at start and on File > Switch User. It points the program's
''' connections at My.Settings.CS, checks the user (the local password, or the directory at
''' My.Settings.LDAPPath), then sets the current user, the company and report setup, and opens
''' the menu as far as the user's permissions go.
''' </summary>
Public Class Login2

    Private Sub Login2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Left = 0
        Me.Top = 0
    End Sub

    Private Sub _SetConnections()
        MDI.DBConnectionString = My.Settings.CS
        For Each cn In {MDI.DBConn, MDI.DBConn2, MDI.DBConn3, MDI.DBConn4, MDI.DBConn5, MDI.DBConn6, MDI.DBConn9, MDI.DBConn10}
            If cn.State = ConnectionState.Closed Then cn.ConnectionString = My.Settings.CS
        Next
    End Sub

    Private Sub btnLogin_Click(sender As Object, e As EventArgs) Handles btnLogin.Click
        Dim signedIn As Boolean
        Try
            _SetConnections()
            If chkDirectory.Checked Then
                signedIn = myActiveDirectory.AuthenticateUser(My.Settings.LDAPPath, txtUserName.Text, txtPassword.Text) <> "" _
                    AndAlso User.LoginAD(txtUserName.Text, txtPassword.Text)
            Else
                signedIn = User.Login(txtUserName.Text, txtPassword.Text)
            End If
        Catch ex As Exception
            HandleException(Me, "Unable to sign in.", ex)
            Exit Sub
        End Try

        If Not signedIn Then
            MessageBox.Show("Invalid user name or password.", "Login Failed", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtPassword.Text = ""
            txtPassword.Focus()
            Exit Sub
        End If

        MDI.CURRENTUSER = User.current.username
        MDI.CURRENTUSERID = CStr(User.current.id)
        LoadReportingSetup()
        MDI.MenuStrip.Enabled = True
        MDI.UpdatePerPermissions(User.current.GeneratePermissionFunc())
        Me.Close()
    End Sub

    ''' <summary>
    ''' Loads the company row and gives the reports its name, address and phone as heading lines.
    ''' </summary>
    Public Shared Sub LoadReportingSetup()
        LoadCompanySetup()
        Dim address As String = MDI.COMPANYADDRESS1 & If(MDI.COMPANYADDRESS2 <> "", ", " & MDI.COMPANYADDRESS2, "")
        Dim city As String = MDI.COMPANYCITY & ", " & MDI.COMPANYSTATE & " " & MDI.COMPANYZIP
        Dim phone As String = "Phone " & MDI.COMPANYPHONE & "  Fax " & MDI.COMPANYFAX
        MDI.AlvaViaReportingSetup = New GalvaRia.SetupClass(MDI.DBConnectionString, MDI.COMPANYNAME1, address, city, phone)
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        End
    End Sub
End Class
