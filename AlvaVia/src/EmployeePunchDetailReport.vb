' Lets the user pick a date range and optional department, supervisor and employee filters, then
' builds and previews the punch detail report. On load, the three combo boxes are filled from the
' database. Each entry is a ListItem that pairs the row ID with its name, and the print handler
' later reads the ID back from the selected item. Each loader opens the shared MDI connection and
' closes it in Finally, so the loaders run one after another and none holds the connection open.
Imports System.Data.SqlClient
Public Class EmployeePunchDetailReport
#Region "Load"
    ''' <summary>
    ''' Clears the department list before refilling it, so a repeated call does not duplicate
    ''' entries. On an error the message box shows the exception, and any rows already added stay in
    ''' the list.
    ''' </summary>
    Private Sub LoadDepartments()
        Dim sqlCMD As New SqlCommand
        Try
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            cmbDepartment.Items.Clear()
            sqlCMD.Connection = MDI.DBConn
            Call MainMod.OpenDBConnection()
            ' Ordering by Name then ID keeps departments that share a name in a fixed order.
            sqlCMD.CommandText = "SELECT ID,Name FROM EmployeeDepartments ORDER BY Name,ID"
            Dim sqlREAD As SqlDataReader = sqlCMD.ExecuteReader
            While sqlREAD.Read
                cmbDepartment.Items.Add(New ListItem(CStr(sqlREAD("ID")), CStr(sqlREAD("Name"))))
            End While
            sqlREAD.Close()
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same clear, read, close pattern as the department loader, against the employee
    ''' table.
    ''' </summary>
    Private Sub LoadSupervisors()
        Dim sqlCMD As New SqlCommand
        Try
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            cmbSupervisor.Items.Clear()
            sqlCMD.Connection = MDI.DBConn
            Call MainMod.OpenDBConnection()
            ' ISNULL maps a NULL IsSupervisor flag to 0, so only rows explicitly flagged 1 are
            ' listed as supervisors.
            sqlCMD.CommandText = "SELECT ID,Name FROM LineEmployees WHERE ISNULL(IsSupervisor,0)=1 ORDER BY Name,ID"
            Dim sqlREAD As SqlDataReader = sqlCMD.ExecuteReader
            While sqlREAD.Read
                cmbSupervisor.Items.Add(New ListItem(CStr(sqlREAD("ID")), CStr(sqlREAD("Name"))))
            End While
            sqlREAD.Close()
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub

    Private Sub LoadEmployees()
        Dim sqlCMD As New SqlCommand
        Try
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            cmbEmployee.Items.Clear()
            sqlCMD.Connection = MDI.DBConn
            Call MainMod.OpenDBConnection()
            ' A NULL InActive counts as active, so only rows whose flag holds a non-zero value are
            ' left out.
            sqlCMD.CommandText = "SELECT ID,Name FROM LineEmployees WHERE ISNULL(InActive,0)=0 ORDER BY Name,ID"
            Dim sqlREAD As SqlDataReader = sqlCMD.ExecuteReader
            While sqlREAD.Read
                cmbEmployee.Items.Add(New ListItem(CStr(sqlREAD("ID")), CStr(sqlREAD("Name"))))
            End While
            sqlREAD.Close()
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Both dates default to today, so printing without changes covers a single day.
    ''' </summary>
    Private Sub EmployeeTimeSheetReport_Load(sender As Object, e As EventArgs) Handles Me.Load
        dtStart.Value = Now.Date
        dtEnd.Value = Now.Date
        Call LoadDepartments()
        Call LoadSupervisors()
        Call LoadEmployees()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' Each checked filter must have a selection. The checks run department, then supervisor,
        ' then employee, so only the first failing one is reported. For example, if Department is
        ' checked with nothing chosen, the department message appears even when the employee
        ' filter is also incomplete.
        If chkDepartment.Checked = False Or (chkDepartment.Checked = True And cmbDepartment.SelectedIndex >= 0) Then
            If chkSupervisor.Checked = False Or (chkSupervisor.Checked = True And cmbSupervisor.SelectedIndex >= 0) Then
                If chkEmployee.Checked = False Or (chkEmployee.Checked = True And cmbEmployee.SelectedIndex >= 0) Then
                    Dim myReport As New ReportProcessQueue
                    myReport.SetReport_Name("EmployeePunchDetailReportPrint")
                    myReport.SetReport_Setup(MDI.AlvaViaReportingSetup)
                    myReport.SetReport_CurrentUser(MDI.CURRENTUSER)
                    myReport.SetReport_StartDate(dtStart.Value.Date)
                    myReport.SetReport_EndDate(dtEnd.Value.Date)
                    ' A filter is passed only when its box is checked, whatever the combo shows.
                    ' The checks above ensure SelectedItem is not Nothing when it is read here.
                    If chkDepartment.Checked Then myReport.SetReport_DepartmentID(CType(cmbDepartment.SelectedItem, ListItem).ID)
                    If chkSupervisor.Checked Then myReport.SetReport_SupervisorID(CType(cmbSupervisor.SelectedItem, ListItem).ID)
                    If chkEmployee.Checked Then myReport.SetReport_EmployeeID(CType(cmbEmployee.SelectedItem, ListItem).ID)
                    ' The report is processed as a preview document before it is attached to this
                    ' form's MDI parent and shown.
                    myReport.SetReport_Preview(True)
                    myReport.SetReport_ReturnObjectType(SV_ReportObjectType.Document)
                    myReport.ProcessReport()
                    myReport.MdiParent = Me.MdiParent
                    myReport.Show()
                Else
                    MsgBox("No Employee Selected.", vbOKOnly, "Required Information")
                End If
            Else
                MsgBox("No Supervisor Selected.", vbOKOnly, "Required Information")
            End If
        Else
            MsgBox("No Department Selected.", vbOKOnly, "Required Information")
        End If


    End Sub

    ''' <summary>
    ''' Exiting disposes the form, which also releases its controls.
    ''' </summary>
    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub
End Class
