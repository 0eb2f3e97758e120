' Sign-in, switch user, directory sign-in, company setup and about, from the program's start.
Public Class SignInTests

    ''' <summary>
    ''' Creates an active user of type 'User' with the given password and named permissions, and
    ''' returns the generated user name for SignIn. StartScreenTests reuses it to sign in as a clerk
    ''' with limited rights.
    ''' </summary>
    Friend Shared Function NewUser(password As String, ParamArray permissions As String()) As String
        ' ToString("N") gives 32 hex digits with no hyphens. The first six become the suffix, for
        ' example clerk3f9a1c, so each call gets a fresh UserName.
        Dim name As String = "clerk" & Guid.NewGuid().ToString("N").Substring(0, 6)
        ' The password is stored in the encrypted form the program makes with the MDI form's
        ' EncryptionKey, so signing in with the plain text succeeds, as
        ' RightPasswordOpensTheMenuByPermission shows.
        Dim encrypted As String = AppHarness.UI(Function() AlvaVia.MainMod.passwordEncrypt(password, AppHarness.Mdi.EncryptionKey))
        AppHarness.Execute("INSERT INTO Users (UserName,Password,FirstName,MiddleName,LastName,Address1,Address2,City,State,Zip,Email,InActive,UserType,EnteredDate,EnteredBy,EditedDate,EditedBy) VALUES (@p0,@p1,'','','','','','','','','',0,'User',GETDATE(),'t',GETDATE(),'t')", name, encrypted)
        For Each permission In permissions
            ' The INSERT ... SELECT matches the permission by name, so a name with no Permission
            ' row adds nothing and raises no error; the only sign of it is a menu item left
            ' disabled.
            AppHarness.Execute("INSERT INTO UserPermission (UserID,PermissionID) SELECT Users.ID, Permission.ID FROM Users, Permission WHERE Users.UserName=@p0 AND Permission.Name=@p1", name, permission)
        Next
        Return name
    End Function

    <Fact>
    Public Sub RightPasswordOpensTheMenuByPermission()
        Dim name As String = NewUser("pw1", "Company Settings", "Reporting - Vendor Listing")
        ' The failure message joins every message the harness captured, so a refused sign-in shows
        ' why it was refused.
        Assert.True(AppHarness.SignIn(name, "pw1"), String.Join(" | ", AppHarness.TakeMessages()))
        AppHarness.UI(Sub()
                          Dim m As AlvaVia.MDI = AppHarness.Mdi
                          Assert.True(m.MenuStrip.Enabled)
                          Assert.True(m.optCompanySetup.Enabled)
                          Assert.False(m.optUserEntryEdit.Enabled)
                          Assert.True(m.optReportVendorListing.Enabled)
                          Assert.False(m.optReportOperationListing.Enabled)
                          Assert.Equal(name, m.CURRENTUSER)
                          ' Sign-in also hands the reporting setup the live connection string and
                          ' the company name it uses as the first report header.
                          Assert.Equal(m.DBConnectionString, m.AlvaViaReportingSetup.CS)
                          Assert.Equal(m.COMPANYNAME1, m.AlvaViaReportingSetup.Header1)
                      End Sub)
    End Sub

    <Fact>
    Public Sub WrongPasswordKeepsTheMenuDisabled()
        Assert.False(AppHarness.SignIn("admin", "not the password"))
        Assert.Contains(AppHarness.TakeMessages(), Function(m) m.Contains("Invalid user name or password"))
        ' A refused sign-in leaves the whole menu strip disabled, not just single items.
        Assert.False(AppHarness.UI(Function() AppHarness.Mdi.MenuStrip.Enabled))
    End Sub

    <Fact>
    Public Sub DirectorySignInUsesTheDirectoryPassword()
        ' In directory mode the password 'secret' is refused and 'directory-secret' is accepted
        ' for the same admin name, so the directory credential decides the result.
        Assert.False(AppHarness.SignIn("admin", "secret", directory:=True))
        Assert.Contains(AppHarness.TakeMessages(), Function(m) m.Contains("Unable to sign in"))
        Assert.True(AppHarness.SignIn("admin", "directory-secret", directory:=True), String.Join(" | ", AppHarness.TakeMessages()))
        Assert.True(AppHarness.UI(Function() AppHarness.Mdi.MenuStrip.Enabled AndAlso AppHarness.Mdi.CURRENTUSER = "admin"))
    End Sub

    <Fact>
    Public Sub SwitchUserWritesLogoutThenLogin()
        AppHarness.SignInAdmin()
        ' The highest LogInOff ID before the switch marks the starting point, so only rows written
        ' by the switch and the new sign-in are read back.
        Dim before As Long = CLng(AppHarness.Scalar("SELECT MAX(ID) FROM LogInOff"))
        AppHarness.UI(Sub() AppHarness.Mdi.SwitchUserToolStripMenuItem.PerformClick())
        ' Switch user must both disable the menu and clear User.current before anyone signs in
        ' again; either one left set fails the check.
        Assert.False(AppHarness.UI(Function() AppHarness.Mdi.MenuStrip.Enabled OrElse AlvaVia.User.current IsNot Nothing))
        Assert.True(AppHarness.SignIn())
        Dim actions As New List(Of String)
        Using cn As New SqlClient.SqlConnection(AppHarness.ConnectionString)
            cn.Open()
            ' Rows are limited to admin and ordered by ID, which is the order they were written.
            Dim command As New SqlClient.SqlCommand("SELECT LogAction FROM LogInOff WHERE ID>@p0 AND UserID=(SELECT ID FROM Users WHERE UserName='admin') ORDER BY ID", cn)
            command.Parameters.AddWithValue("@p0", before)
            Using reader = command.ExecuteReader()
                While reader.Read()
                    actions.Add(CStr(reader(0)))
                End While
            End Using
        End Using
        ' Exactly two rows, logout first: an extra row or a reversed pair fails.
        Assert.Equal({"Logout", "Login"}, actions)
    End Sub

    <Fact>
    Public Sub CompanySetupSavesAndReloads()
        AppHarness.SignInAdmin()
        ' The old name is kept so Finally can put it back even when an assertion fails.
        Dim original As String = CStr(AppHarness.Scalar("SELECT Name FROM Company"))
        Try
            Dim shown As String = AppHarness.UI(Function()
                                                    AppHarness.Mdi.optCompanySetup.PerformClick()
                                                    ' Last() takes the most recently opened CompanySetup
                                                    ' child, in case another one is still open.
                                                    Dim f As AlvaVia.CompanySetup = AppHarness.Mdi.MdiChildren.OfType(Of AlvaVia.CompanySetup)().Last()
                                                    f.txtName.Text = "Renamed Works"
                                                    f.txtMinAppVersion.Text = "2"
                                                    f.btnSave.PerformClick()
                                                    ' The name is read after Save, so it reflects what
                                                    ' the form shows once saving is done.
                                                    Dim text As String = f.txtName.Text
                                                    f.btnExit.PerformClick()
                                                    Return text
                                                End Function)
            Assert.Empty(AppHarness.TakeMessages())
            Assert.Equal("Renamed Works", shown)
            Assert.Equal("Renamed Works", AppHarness.Scalar("SELECT Name FROM Company"))
            AppHarness.UI(Sub()
                              Assert.Equal("Renamed Works", AppHarness.Mdi.COMPANYNAME1)
                              Assert.Equal(2L, AppHarness.Mdi.MINAPPVERSION)
                              Assert.Equal("Renamed Works", AppHarness.Mdi.AlvaViaReportingSetup.Header1)
                          End Sub)
        Finally
            ' Restores the company row so later tests see the original name and a MinAppVersion of
            ' 1.
            AppHarness.Execute("UPDATE Company SET Name=@p0, MinAppVersion=1", original)
        End Try
    End Sub

    <Fact>
    Public Sub AboutShowsTitleAndVersion()
        AppHarness.SignInAdmin()
        Dim texts As String() = AppHarness.UI(Function()
                                                  AppHarness.Mdi.AboutToolStripMenuItem.PerformClick()
                                                  Dim f As AlvaVia.AboutBox = AppHarness.Mdi.MdiChildren.OfType(Of AlvaVia.AboutBox)().Last()
                                                  Dim shown As String() = {f.Text, f.LabelVersion.Text}
                                                  f.Close()
                                                  Return shown
                                              End Function)
        ' The title and the version label, formatted as "Version " plus the four-part version,
        ' must both match exactly.
        Assert.Equal({"About AlvaVia", "Version 1.4.0.0"}, texts)
    End Sub
End Class
