Imports System.Data.SqlClient

''' <summary>
''' Lists schedules by location, date range, schedule and schedule line, and runs the schedule
''' reports and load sheets for the same filters. An "(All)" entry stands for 0, which every
''' schedule query reads as no filter.
''' </summary>
Public Class ScheduleNavigator

    ''' <summary>
    ''' Fills a combo with a leading "(All)" entry whose ID is "0", then one entry per row of the
    ''' given query, which must return columns named ID and Name. It uses the shared connection
    ''' through OpenDBConnection and CloseDBConnection, closing it in Finally even when the read
    ''' fails. It then selects "(All)", so every list starts unfiltered until a default is applied.
    ''' </summary>
    Private Sub LoadList(cmb As ComboBox, sql As String)
        Dim cmd As New SqlCommand
        Try
            cmb.Items.Clear()
            cmb.Items.Add(New ListItem("0", "(All)"))
            cmd.Connection = MDI.DBConn
            OpenDBConnection()
            cmd.CommandText = sql
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read = True
                cmb.Items.Add(New ListItem(dr("ID"), dr("Name")))
            End While
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
        cmb.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Lists the schedules as the Schedule Entry/Edit screen does, by date, location and name.
    ''' </summary>
    Private Sub LoadSchedules()
        ' The list is newest first, and the ID tie-break puts the later-created schedule first
        ' among those on the same date.
        Dim cmd As New SqlCommand
        Try
            cmbSchedule.Items.Clear()
            cmbSchedule.Items.Add(New ListItem("0", "(All)"))
            cmd.Connection = MDI.DBConn
            OpenDBConnection()
            cmd.CommandText = "SELECT Schedule.ID,Schedule.SchedDate,ISNULL(Schedule.Name,'') AS Name,Location.Name AS LocationName FROM Schedule LEFT JOIN Location ON Schedule.LocationID=Location.ID ORDER BY Schedule.SchedDate DESC,Schedule.ID DESC"
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read = True
                ' Each entry reads as the date, location and schedule name joined by " - ". Name
                ' is wrapped in ISNULL, so a schedule without a name ends in a trailing " - ".
                cmbSchedule.Items.Add(New ListItem(dr("ID"), Format(dr("SchedDate"), "MM/dd/yyyy") & " - " & dr("LocationName") & " - " & dr("Name")))
            End While
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
        cmbSchedule.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Gives the filter value the queries and reports expect. With no selection it returns "0", and
    ''' "(All)" also yields "0", which reads as no filter. Otherwise it returns the selected entry's
    ''' ID as text.
    ''' </summary>
    Private Function _FilterID(cmb As ComboBox) As String
        If cmb.SelectedIndex < 0 Then Return "0"
        Return CType(cmb.SelectedItem, ListItem).ID.ToString
    End Function

    ''' <summary>
    ''' Rebuilds the grid from the current filters. It uses its own SqlConnection from
    ''' MDI.DBConnectionString instead of the shared MDI.DBConn, and closes it in Finally.
    ''' </summary>
    Private Sub RefreshGridViewSchedule()
        Dim cmd As New SqlCommand
        Dim Conn As New SqlConnection(MDI.DBConnectionString)
        Try
            Cursor.Current = Cursors.WaitCursor
            cmd.Connection = Conn
            Conn.Open()

            ' Rows are cleared and the columns reset on every call, so repeated searches never
            ' stack results.
            dgSchedule.Rows.Clear()
            ' Open reads the hidden ID in cell 0.
            dgSchedule.ColumnCount = 8
            dgSchedule.AllowUserToDeleteRows = False
            dgSchedule.AllowUserToOrderColumns = False
            dgSchedule.AllowUserToAddRows = False
            dgSchedule.ReadOnly = True
            dgSchedule.SelectionMode = DataGridViewSelectionMode.FullRowSelect

            dgSchedule.Columns(0).HeaderText = "ID"
            dgSchedule.Columns(0).Visible = False
            dgSchedule.Columns(1).HeaderText = "Date"
            dgSchedule.Columns(1).DefaultCellStyle.Format = "d"
            dgSchedule.Columns(2).HeaderText = "Location"
            dgSchedule.Columns(3).HeaderText = "Schedule Line"
            dgSchedule.Columns(4).HeaderText = "Date Block"
            dgSchedule.Columns(5).HeaderText = "Name"
            dgSchedule.Columns(6).HeaderText = "Status"
            dgSchedule.Columns(7).HeaderText = "Notes"

            dgSchedule.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            cmd.CommandText = "SELECT Schedule.ID,Schedule.SchedDate,Location.Name AS LocationName,ISNULL(ScheduleLine.Name,'') AS ScheduleLineName,ISNULL(DateBlock.Name,'') AS DateBlockName,ISNULL(Schedule.Name,'') AS Name,Schedule.Status,Schedule.Notes
                    FROM Schedule LEFT JOIN Location ON Schedule.LocationID=Location.ID LEFT JOIN ScheduleLine ON Schedule.ScheduleLineID=ScheduleLine.ID LEFT JOIN DateBlock ON Schedule.DateBlockID=DateBlock.ID
                    WHERE Schedule.SchedDate BETWEEN @SD AND @ED
                    AND (@ScheduleLineID=0 OR (Schedule.ScheduleLineID=@ScheduleLineID))
                    AND (@SchedID=0 OR (Schedule.ID=@SchedID))
                    AND (@LocationID=0 OR (Schedule.LocationID=@LocationID))
                    ORDER BY Schedule.SchedDate,Location.Name,ScheduleLine.Name"
            ' For each ID filter, 0 makes its OR clause true, so with all three at "(All)" only
            ' the date range limits the rows.
            cmd.Parameters.Add(New SqlParameter("@SchedID", SqlDbType.BigInt)).Value = _FilterID(cmbSchedule)
            cmd.Parameters.Add(New SqlParameter("@ScheduleLineID", SqlDbType.BigInt)).Value = _FilterID(cmbScheduleLine)
            cmd.Parameters.Add(New SqlParameter("@LocationID", SqlDbType.BigInt)).Value = _FilterID(cmbLocation)
            ' BETWEEN includes both ends. With start and end both today, as Load sets them, the
            ' grid shows today's schedules. A start after the end returns no rows.
            cmd.Parameters.Add(New SqlParameter("@SD", SqlDbType.Date)).Value = dtStart.Value.Date
            cmd.Parameters.Add(New SqlParameter("@ED", SqlDbType.Date)).Value = dtEnd.Value.Date
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read = True
                ' The values are added in the same order as the eight columns set up above. Cell 0
                ' takes the ID that Open and double-click read.
                dgSchedule.Rows.Add(dr("ID"), dr("SchedDate"), dr("LocationName"), dr("ScheduleLineName"), dr("DateBlockName"), dr("Name"), dr("Status"), dr("Notes"))
            End While
            dgSchedule.AutoResizeColumns()
            dr.Close()
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            Conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' The combos are filled before the first refresh because the refresh reads their selections.
    ''' </summary>
    Private Sub ScheduleNavigator_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Left = 0
        Me.Top = 0
        ExtendedMethods.DoubleBuffered(dgSchedule, True)
        dtStart.Value = Now.Date
        dtEnd.Value = Now.Date
        LoadList(cmbLocation, "SELECT ID,Name FROM Location WHERE InActive=0 ORDER BY Name")
        ' The workstation's location, from Workstation Setup, is the starting filter.
        LoadItemInCombo(cmbLocation, My.Settings.DefaultLocation, False)
        ' Schedule lines have no InActive filter, unlike locations, so every line is listed.
        LoadList(cmbScheduleLine, "SELECT ID,Name FROM ScheduleLine ORDER BY Name")
        LoadSchedules()
        RefreshGridViewSchedule()
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        RefreshGridViewSchedule()
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        ExportGridToCSV(dgSchedule)
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click
        ' CurrentRow is Nothing when the grid is empty, so Open then does nothing.
        If dgSchedule.CurrentRow IsNot Nothing Then
            OpenSchedule(dgSchedule.CurrentRow.Cells(0).Value)
        End If
    End Sub

    Private Sub dgSchedule_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgSchedule.CellDoubleClick
        ' A double-click on a column header gives RowIndex -1, which this check skips.
        If e.RowIndex >= 0 Then
            OpenSchedule(dgSchedule.Rows(e.RowIndex).Cells(0).Value)
        End If
    End Sub

    ''' <summary>
    ''' Shows the single Schedule Entry/Edit form inside MDI, restores it if minimized, brings it
    ''' forward, and only then loads the chosen schedule. Opening another schedule reuses the same
    ''' form.
    ''' </summary>
    Private Sub OpenSchedule(ByVal ID As Integer)
        ScheduleEntryEdit.MdiParent = MDI
        ScheduleEntryEdit.Show()
        ScheduleEntryEdit.WindowState = FormWindowState.Normal
        ScheduleEntryEdit.BringToFront()
        ScheduleEntryEdit.LoadById(ID)
    End Sub

    ''' <summary>
    ''' Opens one schedule report for the filters shown. The name is the report class's name
    ''' without "crpt".
    ''' </summary>
    Private Sub PrintReport(ByVal ReportName As String)
        ' The queue gets every setting before ProcessReport: the same three ID filters as the grid
        ' ("0" for "(All)") and the date range. Preview is on and the result is a document. The
        ' queue form is shown as an MDI child only after processing.
        Dim CurrentReportProcessQueue As New ReportProcessQueue
        CurrentReportProcessQueue.SetReport_Name(ReportName)
        CurrentReportProcessQueue.SetReport_Setup(MDI.AlvaViaReportingSetup)
        CurrentReportProcessQueue.SetReport_Preview(True)
        CurrentReportProcessQueue.SetReport_LocationID(_FilterID(cmbLocation))
        CurrentReportProcessQueue.SetReport_StartDate(dtStart.Value.Date)
        CurrentReportProcessQueue.SetReport_EndDate(dtEnd.Value.Date)
        CurrentReportProcessQueue.SetReport_ID(_FilterID(cmbSchedule))
        CurrentReportProcessQueue.SetReport_ScheduleLineID(_FilterID(cmbScheduleLine))
        CurrentReportProcessQueue.SetReport_ReturnObjectType(SV_ReportObjectType.Document)
        CurrentReportProcessQueue.ProcessReport()

        CurrentReportProcessQueue.MdiParent = MDI
        CurrentReportProcessQueue.Show()
    End Sub

    Private Sub btnScheduleReport_Click(sender As Object, e As EventArgs) Handles btnScheduleReport.Click
        ' Each report button passes only its report name. The filters come from the controls when
        ' the button is clicked, not from the last search.
        PrintReport("ScheduleReport")
    End Sub

    Private Sub btnBuyReport_Click(sender As Object, e As EventArgs) Handles btnBuyReport.Click
        PrintReport("ScheduleResourceBuyReport")
    End Sub

    Private Sub btnComponentReport_Click(sender As Object, e As EventArgs) Handles btnComponentReport.Click
        PrintReport("ScheduleResourceCompMakeReport")
    End Sub

    Private Sub btnMaterialReport_Click(sender As Object, e As EventArgs) Handles btnMaterialReport.Click
        PrintReport("ScheduleResourceMaterialReport")
    End Sub

    Private Sub btnLaborReport_Click(sender As Object, e As EventArgs) Handles btnLaborReport.Click
        PrintReport("ScheduleResourceLaborReport")
    End Sub

    Private Sub btnProductionLaborReport_Click(sender As Object, e As EventArgs) Handles btnProductionLaborReport.Click
        PrintReport("ProductionScheduleLaborReport")
    End Sub

    Private Sub btnLoadSheets_Click(sender As Object, e As EventArgs) Handles btnLoadSheets.Click
        Cursor.Current = Cursors.WaitCursor
        ' The pre-process writes this user's tickets, which LoadSheets then reads back.
        LoadSheetReportPreProcess(CLng(_FilterID(cmbLocation)), dtStart.Value.Date, dtEnd.Value.Date, CLng(_FilterID(cmbSchedule)), CLng(_FilterID(cmbScheduleLine)))
        Dim fileName As String = LoadSheets(MDI.CURRENTUSER)
        Cursor.Current = Cursors.Default
        ' The viewer opens only when LoadSheets returns a file name. A Nothing result leaves the
        ' screen as it was.
        If fileName IsNot Nothing Then
            PdfViewer.MdiParent = MDI
            PdfViewer.Show()
            PdfViewer.LoadDocument("Load Sheets", fileName)
        End If
    End Sub
End Class
