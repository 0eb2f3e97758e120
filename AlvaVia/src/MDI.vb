' The main MDI window hosts the application's other screens as child forms and holds state that
' other code reaches through it: database connections, the current user, company details and a
' date taken from the database server. On load the menu is disabled and the login form is shown.
' UpdatePerPermissions later turns each menu item on or off by asking a supplied predicate about a
' named permission. A five-minute timer refreshes CurrentDate and CurrentDateTime once DBConn has
' a connection string. Menu handlers either show a reused child form or build a new
' ReportProcessQueue, and one handler checks for and installs ClickOnce updates.
Imports System.Data.SqlClient
Imports System.Deployment.Application

Public Class MDI
    ''' <summary>
    ''' Several public connections are kept so different work can each use its own; the timer only
    ''' touches DBConn10, through OpenDBConnection10 and CloseDBConnection10, while DBConn's
    ''' connection string decides whether the timer queries at all.
    ''' </summary>
    Public DBConn As New SqlConnection
    Public DBConn2 As New SqlConnection
    Public DBConn3 As New SqlConnection
    Public DBConn4 As New SqlConnection
    Public DBConn5 As New SqlConnection
    Public DBConn6 As New SqlConnection
    Public DBConn9 As New SqlConnection
    Public DBConn10 As New SqlConnection

    Public DBConnectionString As String = ""
    Public CURRENTUSER As String
    Public CURRENTUSERID As String

    ''' <summary>
    ''' Company details are public fields; nothing in this class assigns them.
    ''' </summary>
    Public COMPANYNAME1 As String
    Public COMPANYADDRESS1 As String
    Public COMPANYADDRESS2 As String
    Public COMPANYCITY As String
    Public COMPANYSTATE As String
    Public COMPANYZIP As String
    Public COMPANYPHONE As String
    Public COMPANYFAX As String
    Public COMPANYEMAIL As String
    Public COMPANYWEBSITE As String

    ''' <summary>
    ''' CurrentDate holds only the date part of the server's clock and CurrentDateTime holds the
    ''' full value; both stay at their default until the first successful timer tick.
    ''' </summary>
    Public CurrentDate As Date
    Public CurrentDateTime As Date

    Public MINAPPVERSION As Long = 1

    ''' <summary>
    ''' Passed to every ReportProcessQueue built below; nothing in this class assigns it.
    ''' </summary>
    Public AlvaViaReportingSetup As GalvaRia.SetupClass
    Public EncryptionKey As String = "ENCRYPTION_KEY_PLACEHOLDER"
    ''' <summary>
    ''' Shown in the window title on load.
    ''' </summary>
    Public AppVersion As String = "1.4.0.0"

    ''' <summary>
    ''' Each menu item's Enabled flag is the predicate's answer for one permission name, so the menu
    ''' matches whatever rules the caller supplies. Schedule Entry/Edit opens if the user has either
    ''' the edit or the view permission, and both component listing reports share the one "Reporting
    ''' - Component Listing" permission. The click handlers below mostly rely on these flags; only
    ''' Workstation Setup checks again when clicked.
    ''' </summary>
    Public Sub UpdatePerPermissions(permFunc As Func(Of String, Boolean))

        optScheduleNavigator.Enabled = permFunc.Invoke("Schedule Navigator")
        optScheduleEntryEdit.Enabled = permFunc.Invoke("Schedule Entry/Edit") Or permFunc.Invoke("Schedule View")
        optPartNavigator.Enabled = permFunc.Invoke("Part Navigator")
        optCompanySetup.Enabled = permFunc.Invoke("Company Settings")
        optWorkstationSetup.Enabled = permFunc.Invoke("Workstation Settings")

        optUserEntryEdit.Enabled = permFunc.Invoke("User Entry/Edit")
        optRawMaterialEntryEdit.Enabled = permFunc.Invoke("Raw Material Entry/Edit")
        optVendorEntryEdit.Enabled = permFunc.Invoke("Vendor Entry/Edit")
        optOperationEntryEdit.Enabled = permFunc.Invoke("Operation Entry/Edit")

        optComponentEntryEdit.Enabled = permFunc.Invoke("Component Entry/Edit")
        optComponentTypeEntryEdit.Enabled = permFunc.Invoke("Component Type Entry/Edit")
        optAssemblyEntryEdit.Enabled = permFunc.Invoke("Assembly Entry/Edit")

        optMasterKitEntryEdit.Enabled = permFunc.Invoke("Master Kit Entry/Edit")
        optMasterKitTypeEntryEdit.Enabled = permFunc.Invoke("Master Kit Type Entry/Edit")

        optUOMEntryEdit.Enabled = permFunc.Invoke("UOM Entry/Edit")
        optLocationEntryEdit.Enabled = permFunc.Invoke("Location Entry/Edit")
        optDateBlockEntryEdit.Enabled = permFunc.Invoke("Date Block Entry/Edit")
        optAdmin_ScheduleDayEntryEdit.Enabled = permFunc.Invoke("Schedule Day Entry/Edit")
        optAdmin_ScheduleLineEntryEdit.Enabled = permFunc.Invoke("Schedule Line Entry/Edit")

        optAdmin_CostRollUp.Enabled = permFunc.Invoke("Cost Roll Up")

        optReportOperationListing.Enabled = permFunc.Invoke("Reporting - Operation Listing")
        optReportComponentListing.Enabled = permFunc.Invoke("Reporting - Component Listing")
        optReportComponentListingWithOperations.Enabled = permFunc.Invoke("Reporting - Component Listing")
        optReportMasterKitListing.Enabled = permFunc.Invoke("Reporting - Master Kit Listing")
        optReportRawMaterialListing.Enabled = permFunc.Invoke("Reporting - Raw Material Listing")
        optReportVendorListing.Enabled = permFunc.Invoke("Reporting - Vendor Listing")
        optReportBOM.Enabled = permFunc.Invoke("Reporting - BOM")


    End Sub

    Private Sub MDI_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The menu stays disabled until something outside this method turns it on, so no screen
        ' can be opened before login.
        MenuStrip.Enabled = False
        Me.Text = "AlvaVia - " & AppVersion

        ' 300000 ms is five minutes between server date refreshes.
        tmrCheckDate.Interval = 300000
        tmrCheckDate.Enabled = True

        ' Login2 is shown as a child of this window.
        Login2.MdiParent = Me
        Login2.Show()


    End Sub
    Private Sub UpdateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateToolStripMenuItem.Click
        InstallUpdateSyncWithInfo()
    End Sub

    ''' <summary>
    ''' Runs only for a ClickOnce network deployment; otherwise it returns without any message. A
    ''' download failure or a non-ClickOnce setup during the check shows a message and stops. An
    ''' optional update asks first and Cancel skips it. A required update is announced with its
    ''' minimum version and installed without asking. After a successful install the application
    ''' restarts.
    ''' </summary>
    Private Sub InstallUpdateSyncWithInfo()
        Dim info As UpdateCheckInfo = Nothing

        If (ApplicationDeployment.IsNetworkDeployed) Then
            Dim ad As ApplicationDeployment = ApplicationDeployment.CurrentDeployment

            Try
                ' Asks the deployment server about updates, including whether one is mandatory and
                ' what minimum version it needs.
                info = ad.CheckForDetailedUpdate()

            Catch dde As DeploymentDownloadException
                MessageBox.Show("The new version of the application cannot be downloaded at this time. " & vbLf & vbLf & "Please check your network connection, or try again later. Error: " + dde.Message)
                Return
            Catch ioe As InvalidOperationException
                MessageBox.Show("This application cannot be updated. It is likely not a ClickOnce application. Error: " + ioe.Message)
                Return
            End Try

            ' Reached only when the check succeeded, because both catch blocks return.
            If (info.UpdateAvailable) Then
                Dim doUpdate As Boolean = True

                If (Not info.IsUpdateRequired) Then
                    Dim dr As DialogResult = MessageBox.Show("An update is available. Would you like to update the application now?", "Update Available", MessageBoxButtons.OKCancel)
                    If (DialogResult.OK <> dr) Then
                        doUpdate = False
                    End If
                Else
                    ' Display a message that the app MUST reboot. Display the minimum required version.
                    MessageBox.Show("This application has detected a mandatory update from your current version to version " & info.MinimumRequiredVersion.ToString() & ". The application will now install the update and restart.", "Update Available", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                ' install 
                If (doUpdate) Then
                    Try
                        ' Downloads and installs the new version; the running process keeps the
                        ' old code until Application.Restart starts the new one.
                        ad.Update()
                        MessageBox.Show("The application has been upgraded, and will now restart.")
                        Application.Restart()
                    Catch dde As DeploymentDownloadException
                        MessageBox.Show("Cannot install the latest version of the application. " & vbLf & vbLf & "Please check your network connection, or try again later.")
                        Return
                    End Try
                End If
            Else
                MessageBox.Show("No update avaliable.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' End stops the process at once, so FormClosing handlers of open child forms do not run.
    ''' </summary>
    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        End

    End Sub


    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        ' AboutBox and most single-screen handlers below use the form's default instance, so
        ' repeated clicks reuse one window instead of opening copies.
        AboutBox.MdiParent = Me
        AboutBox.Show()
    End Sub

    Private Sub CompanySetupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles optCompanySetup.Click
        CompanySetup.MdiParent = Me
        CompanySetup.Show()
        ' Restores the form if it had been minimized, so reopening it from the menu shows it at
        ' normal size.
        CompanySetup.WindowState = FormWindowState.Normal
    End Sub

    ''' <summary>
    ''' The timer is turned off for the whole tick and back on at the end, so a slow query cannot
    ''' overlap with the next tick. If DBConn has no connection string yet, as before login, nothing
    ''' is queried and the timer just restarts.
    ''' </summary>
    Private Sub tmrCheckDate_Tick(sender As Object, e As EventArgs) Handles tmrCheckDate.Tick
        tmrCheckDate.Enabled = False

        Dim sqlComm As New SqlCommand

        Try
            If DBConn.ConnectionString <> "" Then
                OpenDBConnection10()

                ' GETDATE() returns the database server's clock, so every workstation shares one
                ' time source. The query yields one row for each Company row, only the first is
                ' read, and an empty Company table goes to the error branch.
                sqlComm.CommandText = "SELECT GETDATE() AS CurrentDate FROM Company"
                sqlComm.Connection = DBConn10

                Dim sqlRead As SqlDataReader
                sqlRead = sqlComm.ExecuteReader

                If sqlRead.HasRows = True Then
                    sqlRead.Read()

                    CurrentDate = sqlRead("CurrentDate")
                    CurrentDateTime = sqlRead("CurrentDate")
                    ' Drops the time part: a server value of 14:35 on a given day leaves
                    ' CurrentDate at midnight of that day, while CurrentDateTime keeps 14:35.
                    CurrentDate = CurrentDate.Date

                    sqlRead.Close()
                Else
                    MessageBox.Show("Unable to update TIME!", "Error!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            End If
        Catch ex As Exception
            ' Any failure, such as a connection or query error, shows the full exception text but
            ' does not stop the timer.
            MessageBox.Show(ex.ToString)
        Finally
            ' Runs whether the query succeeded or threw, so connection 10 is handed back on every
            ' tick.
            CloseDBConnection10()
        End Try

        tmrCheckDate.Enabled = True


    End Sub

    Private Sub WorkstationSetupToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles optWorkstationSetup.Click
        ' This screen checks the permission again at click time as well as through its Enabled
        ' flag.
        If ValidatePermission("Workstation Settings") Then
            WorkstationSetup.MdiParent = Me
            WorkstationSetup.Show()
            WorkstationSetup.WindowState = FormWindowState.Normal
        Else
            MessageBox.Show("You do not have permission to view this screen or report.", "Permission Denied", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Logs the user out, then disables the menu again before showing login, so nothing can be
    ''' opened until someone logs in.
    ''' </summary>
    Private Sub SwitchUserToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SwitchUserToolStripMenuItem.Click
        User.Logout()
        MenuStrip.Enabled = False
        Login2.MdiParent = Me
        Login2.Show()
        ' Restores Login2 if it had been minimized, so the login prompt is visible after switching
        ' users.
        Login2.WindowState = FormWindowState.Normal
    End Sub
    Private Sub optRawMaterialEntryEdit_Click(sender As Object, e As EventArgs) Handles optRawMaterialEntryEdit.Click
        RawMaterialEntryEdit.MdiParent = Me
        RawMaterialEntryEdit.Show()
        RawMaterialEntryEdit.WindowState = FormWindowState.Normal
        ' BringToFront puts an already open instance in front of the other child windows instead
        ' of leaving it hidden behind them.
        RawMaterialEntryEdit.BringToFront()
    End Sub

    Private Sub optVendorEntryEdit_Click(sender As Object, e As EventArgs) Handles optVendorEntryEdit.Click
        VendorEntryEdit.MdiParent = Me
        VendorEntryEdit.Show()
        VendorEntryEdit.WindowState = FormWindowState.Normal
        VendorEntryEdit.BringToFront()
    End Sub

    Private Sub optOperationEntryEdit_Click(sender As Object, e As EventArgs) Handles optOperationEntryEdit.Click
        OperationEntryEdit.MdiParent = Me
        OperationEntryEdit.Show()
        OperationEntryEdit.WindowState = FormWindowState.Normal
        OperationEntryEdit.BringToFront()
    End Sub

    Private Sub optComponentEntryEdit_Click(sender As Object, e As EventArgs) Handles optComponentEntryEdit.Click
        ComponentEntryEdit.MdiParent = Me
        ComponentEntryEdit.Show()
        ComponentEntryEdit.WindowState = FormWindowState.Normal
        ComponentEntryEdit.BringToFront()
    End Sub

    Private Sub optAssemblyEntryEdit_Click(sender As Object, e As EventArgs) Handles optAssemblyEntryEdit.Click
        AssemblyEntryEdit.MdiParent = Me
        AssemblyEntryEdit.Show()
        AssemblyEntryEdit.WindowState = FormWindowState.Normal
        AssemblyEntryEdit.BringToFront()
    End Sub

    Private Sub optMasterKitEntryEdit_Click(sender As Object, e As EventArgs) Handles optMasterKitEntryEdit.Click
        MasterKitEntryEdit.MdiParent = Me
        MasterKitEntryEdit.Show()
        MasterKitEntryEdit.WindowState = FormWindowState.Normal
        MasterKitEntryEdit.BringToFront()
    End Sub


    Private Sub ADTestToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ADTestToolStripMenuItem.Click
        ADTest.MdiParent = Me
        ADTest.Show()
        ADTest.WindowState = FormWindowState.Normal
    End Sub

    Private Sub UserEntryEditToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles optUserEntryEdit.Click
        UserEntryEdit.MdiParent = Me
        UserEntryEdit.Show()
        UserEntryEdit.WindowState = FormWindowState.Normal
        UserEntryEdit.BringToFront()
    End Sub

    ''' <summary>
    ''' Each report click builds a new ReportProcessQueue, so several report windows can be open at
    ''' once. The name, setup object, preview flag and return type are set before ProcessReport
    ''' runs, and the window is attached to this MDI parent and shown afterwards.
    ''' </summary>
    Private Sub optReportOperationListing_Click(sender As Object, e As EventArgs) Handles optReportOperationListing.Click
        Dim CurrentReportProcessQueue As New ReportProcessQueue
        CurrentReportProcessQueue.SetReport_Name("OperationListingReport")   ' Your report file NAME

        CurrentReportProcessQueue.SetReport_Setup(AlvaViaReportingSetup)   ' Your setup class object. (ALWAYS NEEDED)
        CurrentReportProcessQueue.SetReport_Preview(True)


        CurrentReportProcessQueue.SetReport_ReturnObjectType(SV_ReportObjectType.Document)
        CurrentReportProcessQueue.ProcessReport()

        CurrentReportProcessQueue.MdiParent = Me
        CurrentReportProcessQueue.Show()

    End Sub

    Private Sub optReportComponentListing_Click(sender As Object, e As EventArgs) Handles optReportComponentListing.Click
        Dim CurrentReportProcessQueue As New ReportProcessQueue
        CurrentReportProcessQueue.SetReport_Name("ComponentListingReport")   ' Your report file NAME

        CurrentReportProcessQueue.SetReport_Setup(AlvaViaReportingSetup)   ' Your setup class object. (ALWAYS NEEDED)
        CurrentReportProcessQueue.SetReport_Preview(True)
        ' False gives the plain component listing; the "with operations" handler below uses the
        ' same report name with True.
        CurrentReportProcessQueue.SetReport_ShowDetails(False)


        CurrentReportProcessQueue.SetReport_ReturnObjectType(SV_ReportObjectType.Document)
        CurrentReportProcessQueue.ProcessReport()

        CurrentReportProcessQueue.MdiParent = Me
        CurrentReportProcessQueue.Show()
    End Sub

    Private Sub optReportMasterKitListing_Click(sender As Object, e As EventArgs) Handles optReportMasterKitListing.Click
        Dim CurrentReportProcessQueue As New ReportProcessQueue
        CurrentReportProcessQueue.SetReport_Name("MasterKitListingReport")   ' Your report file NAME

        CurrentReportProcessQueue.SetReport_Setup(AlvaViaReportingSetup)   ' Your setup class object. (ALWAYS NEEDED)
        CurrentReportProcessQueue.SetReport_Preview(True)


        CurrentReportProcessQueue.SetReport_ReturnObjectType(SV_ReportObjectType.Document)
        CurrentReportProcessQueue.ProcessReport()

        CurrentReportProcessQueue.MdiParent = Me
        CurrentReportProcessQueue.Show()
    End Sub

    Private Sub optReportRawMaterialListing_Click(sender As Object, e As EventArgs) Handles optReportRawMaterialListing.Click
        Dim CurrentReportProcessQueue As New ReportProcessQueue
        CurrentReportProcessQueue.SetReport_Name("RawMaterialListingReport")   ' Your report file NAME

        CurrentReportProcessQueue.SetReport_Setup(AlvaViaReportingSetup)   ' Your setup class object. (ALWAYS NEEDED)
        CurrentReportProcessQueue.SetReport_Preview(True)


        CurrentReportProcessQueue.SetReport_ReturnObjectType(SV_ReportObjectType.Document)
        CurrentReportProcessQueue.ProcessReport()

        CurrentReportProcessQueue.MdiParent = Me
        CurrentReportProcessQueue.Show()
    End Sub

    Private Sub optReportVendorListing_Click(sender As Object, e As EventArgs) Handles optReportVendorListing.Click
        Dim CurrentReportProcessQueue As New ReportProcessQueue
        CurrentReportProcessQueue.SetReport_Name("VendorListingReport")   ' Your report file NAME

        CurrentReportProcessQueue.SetReport_Setup(AlvaViaReportingSetup)   ' Your setup class object. (ALWAYS NEEDED)
        CurrentReportProcessQueue.SetReport_Preview(True)


        CurrentReportProcessQueue.SetReport_ReturnObjectType(SV_ReportObjectType.Document)
        CurrentReportProcessQueue.ProcessReport()

        CurrentReportProcessQueue.MdiParent = Me
        CurrentReportProcessQueue.Show()
    End Sub

    Private Sub optReportBOM_Click(sender As Object, e As EventArgs) Handles optReportBOM.Click
        ' The BOM report opens a dedicated form instead of a ReportProcessQueue.
        BOMCostReport.MdiParent = Me
        BOMCostReport.Show()
        BOMCostReport.WindowState = FormWindowState.Normal
        BOMCostReport.BringToFront()
    End Sub

    Private Sub optUOMEntryEdit_Click(sender As Object, e As EventArgs) Handles optUOMEntryEdit.Click
        UOMEntryEdit.MdiParent = Me
        UOMEntryEdit.Show()
        UOMEntryEdit.WindowState = FormWindowState.Normal
        UOMEntryEdit.BringToFront()
    End Sub

    Private Sub optLocationEntryEdit_Click(sender As Object, e As EventArgs) Handles optLocationEntryEdit.Click
        LocationEntryEdit.MdiParent = Me
        LocationEntryEdit.Show()
        LocationEntryEdit.WindowState = FormWindowState.Normal
        LocationEntryEdit.BringToFront()
    End Sub

    Private Sub optDateBlockEntryEdit_Click(sender As Object, e As EventArgs) Handles optDateBlockEntryEdit.Click
        DateBlockEntryEdit.MdiParent = Me
        DateBlockEntryEdit.Show()
        DateBlockEntryEdit.WindowState = FormWindowState.Normal
        DateBlockEntryEdit.BringToFront()
    End Sub

    Private Sub optScheduleEntryEdit_Click(sender As Object, e As EventArgs) Handles optScheduleEntryEdit.Click
        ScheduleEntryEdit.MdiParent = Me
        ScheduleEntryEdit.Show()
        ScheduleEntryEdit.WindowState = FormWindowState.Normal
        ScheduleEntryEdit.BringToFront()
    End Sub

    Private Sub optScheduleNavigator_Click(sender As Object, e As EventArgs) Handles optScheduleNavigator.Click
        ScheduleNavigator.MdiParent = Me
        ScheduleNavigator.Show()
        ScheduleNavigator.WindowState = FormWindowState.Normal
        ScheduleNavigator.BringToFront()
    End Sub

    Private Sub optComponentTypeEntryEdit_Click(sender As Object, e As EventArgs) Handles optComponentTypeEntryEdit.Click
        ComponentTypeEntryEdit.MdiParent = Me
        ComponentTypeEntryEdit.Show()
        ComponentTypeEntryEdit.WindowState = FormWindowState.Normal
        ComponentTypeEntryEdit.BringToFront()
    End Sub

    Private Sub optMasterKitTypeEntryEdit_Click(sender As Object, e As EventArgs) Handles optMasterKitTypeEntryEdit.Click
        ' The Master Kit Type menu item opens KitTypeEntryEdit.
        KitTypeEntryEdit.MdiParent = Me
        KitTypeEntryEdit.Show()
        KitTypeEntryEdit.WindowState = FormWindowState.Normal
        KitTypeEntryEdit.BringToFront()
    End Sub

    Private Sub optPartNavigator_Click(sender As Object, e As EventArgs) Handles optPartNavigator.Click
        ' The Part Navigator menu item opens KitNavigator.
        KitNavigator.MdiParent = Me
        KitNavigator.Show()
        KitNavigator.WindowState = FormWindowState.Normal
        KitNavigator.BringToFront()
    End Sub

    Private Sub optAdmin_CostRollUp_Click(sender As Object, e As EventArgs) Handles optAdmin_CostRollUp.Click
        CostRollup.MdiParent = Me
        CostRollup.Show()
        CostRollup.WindowState = FormWindowState.Normal
        CostRollup.BringToFront()
    End Sub

    Private Sub optAdmin_ScheduleDayEntryEdit_Click(sender As Object, e As EventArgs) Handles optAdmin_ScheduleDayEntryEdit.Click
        ScheduleDayEntryEdit.MdiParent = Me
        ScheduleDayEntryEdit.Show()
        ScheduleDayEntryEdit.WindowState = FormWindowState.Normal
        ScheduleDayEntryEdit.BringToFront()
    End Sub

    Private Sub optAdmin_ScheduleLineEntryEdit_Click(sender As Object, e As EventArgs) Handles optAdmin_ScheduleLineEntryEdit.Click
        ScheduleLineEntryEdit.MdiParent = Me
        ScheduleLineEntryEdit.Show()
        ScheduleLineEntryEdit.WindowState = FormWindowState.Normal
        ScheduleLineEntryEdit.BringToFront()
    End Sub

    ''' <summary>
    ''' Same report file as the plain component listing; only the ShowDetails flag changes, and both
    ''' menu items share one permission in UpdatePerPermissions.
    ''' </summary>
    Private Sub optReportComponentListingWithOperations_Click(sender As Object, e As EventArgs) Handles optReportComponentListingWithOperations.Click
        Dim CurrentReportProcessQueue As New ReportProcessQueue
        CurrentReportProcessQueue.SetReport_Name("ComponentListingReport")   ' Your report file NAME

        CurrentReportProcessQueue.SetReport_Setup(AlvaViaReportingSetup)   ' Your setup class object. (ALWAYS NEEDED)
        CurrentReportProcessQueue.SetReport_Preview(True)
        CurrentReportProcessQueue.SetReport_ShowDetails(True)


        CurrentReportProcessQueue.SetReport_ReturnObjectType(SV_ReportObjectType.Document)
        CurrentReportProcessQueue.ProcessReport()

        CurrentReportProcessQueue.MdiParent = Me
        CurrentReportProcessQueue.Show()
    End Sub

    Private Sub optReportEmployeePunchDetail_Click(sender As Object, e As EventArgs) Handles optReportEmployeePunchDetail.Click
        ' Opens a dedicated report form through its default instance, like the BOM report.
        EmployeePunchDetailReport.MdiParent = Me
        EmployeePunchDetailReport.Show()
        EmployeePunchDetailReport.WindowState = FormWindowState.Normal
        EmployeePunchDetailReport.BringToFront()
    End Sub
End Class
