''' <summary>
''' Runs one GalvaRia report and shows what it returns in the report viewer. The SetReport_ calls
''' give the report's name and inputs; ProcessReport then calls the Reporting function the name
''' stands for, once. Each name is its report class's name without "crpt".
''' </summary>
Public Class ReportProcessQueue
    ''' <summary>
    ''' Chooses the branch of ProcessReport's Select Case and becomes the window title. A name that
    ''' matches no Case leaves ReportObject as Nothing, so the viewer is given Nothing as its source
    ''' and no error is raised.
    ''' </summary>
    Private _ReportName As String = ""
    ''' <summary>
    ''' Passed as the first argument to every Reporting call. It has no default, so if
    ''' SetReport_Setup is never called, Nothing is passed.
    ''' </summary>
    Private _Setup As GalvaRia.SetupClass
    Private _Preview As Boolean = True
    ''' <summary>
    ''' Read only by the ComponentListingReport branch.
    ''' </summary>
    Private _ShowDetails As Boolean = False
    ''' <summary>
    ''' Defaults to SV_ReportObjectType.Document, code 2, so an unset caller asks for the bound
    ''' report that the viewer can show.
    ''' </summary>
    Private _ReturnObjectType As Integer = SV_ReportObjectType.Document
    ''' <summary>
    ''' The IDs are kept as strings and converted with CLng only in the branches that use them. A
    ''' value CLng cannot convert, such as "" or "abc", throws inside the Try, and HandleException
    ''' reports it; "12" becomes 12. The default "0" stands for all.
    ''' </summary>
    Private _ID As String = "0"
    Private _LocationID As String = "0"
    ''' <summary>
    ''' Used only by the schedule reports, which pass it after _ID.
    ''' </summary>
    Private _ScheduleLineID As String = "0"
    ''' <summary>
    ''' This field and the next two feed only the EmployeePunchDetailReportPrint branch.
    ''' </summary>
    Private _DepartmentID As String = "0"
    Private _SupervisorID As String = "0"
    Private _EmployeeID As String = "0"
    ''' <summary>
    ''' Passed only to the employee punch detail report.
    ''' </summary>
    Private _CurrentUser As String = ""
    ''' <summary>
    ''' Now.Date is taken when the instance is created and keeps only the date part. Both dates go
    ''' to the schedule reports and the punch report unchanged.
    ''' </summary>
    Private _StartDate As Date = Now.Date
    Private _EndDate As Date = Now.Date

    ''' <summary>
    ''' The setters only store values and can be called in any order. All of them must come before
    ''' ProcessReport, which reads the fields once.
    ''' </summary>
    Public Sub SetReport_Name(ByVal ReportName As String)
        _ReportName = ReportName
    End Sub

    Public Sub SetReport_Setup(ByVal Setup As GalvaRia.SetupClass)
        _Setup = Setup
    End Sub

    Public Sub SetReport_Preview(ByVal Preview As Boolean)
        _Preview = Preview
    End Sub

    Public Sub SetReport_ShowDetails(ByVal ShowDetails As Boolean)
        _ShowDetails = ShowDetails
    End Sub

    ''' <summary>
    ''' GalvaRia's codes: 0 print, 1 DataSet, 2 the bound report, 3 a ReportViewer.
    ''' SV_ReportObjectType values widen to this Integer.
    ''' </summary>
    Public Sub SetReport_ReturnObjectType(ByVal ReturnObjectType As Integer)
        _ReturnObjectType = ReturnObjectType
    End Sub

    Public Sub SetReport_ID(ByVal ID As String)
        _ID = ID
    End Sub

    Public Sub SetReport_LocationID(ByVal LocationID As String)
        _LocationID = LocationID
    End Sub

    Public Sub SetReport_ScheduleLineID(ByVal ScheduleLineID As String)
        _ScheduleLineID = ScheduleLineID
    End Sub

    Public Sub SetReport_DepartmentID(ByVal DepartmentID As String)
        _DepartmentID = DepartmentID
    End Sub

    Public Sub SetReport_SupervisorID(ByVal SupervisorID As String)
        _SupervisorID = SupervisorID
    End Sub

    Public Sub SetReport_EmployeeID(ByVal EmployeeID As String)
        _EmployeeID = EmployeeID
    End Sub

    Public Sub SetReport_CurrentUser(ByVal CurrentUser As String)
        _CurrentUser = CurrentUser
    End Sub

    Public Sub SetReport_StartDate(ByVal StartDate As Date)
        _StartDate = StartDate
    End Sub

    Public Sub SetReport_EndDate(ByVal EndDate As Date)
        _EndDate = EndDate
    End Sub

    ''' <summary>
    ''' Runs the single Reporting function picked by _ReportName with the stored inputs and binds
    ''' its result to the viewer. Each call starts again from the current fields, so it can be
    ''' repeated after changing them.
    ''' </summary>
    Public Sub ProcessReport()
        Dim ReportObject As Object = Nothing
        Try
            ' Finally restores the default cursor whether or not the Reporting call throws.
            Cursor.Current = Cursors.WaitCursor
            Me.Text = _ReportName
            ' The schedule reports take the ID as the schedule and 0 for any ID as "all".
            Select Case _ReportName
                Case "OperationListingReport"
                    ReportObject = GalvaRia.Reporting.OperationListingPrint(_Setup, _ReturnObjectType, _Preview)
                Case "ComponentListingReport"
                    ReportObject = GalvaRia.Reporting.ComponentListingPrint(_Setup, _ReturnObjectType, _ShowDetails, _Preview)
                Case "MasterKitListingReport"
                    ReportObject = GalvaRia.Reporting.MasterKitListingPrint(_Setup, _ReturnObjectType, _Preview)
                Case "RawMaterialListingReport"
                    ReportObject = GalvaRia.Reporting.RawMaterialListingPrint(_Setup, _ReturnObjectType, _Preview)
                Case "VendorListingReport"
                    ReportObject = GalvaRia.Reporting.VendorListingPrint(_Setup, _ReturnObjectType, _Preview)
                Case "BOMReport"
                    ReportObject = GalvaRia.Reporting.BOMPrint(_Setup, _ReturnObjectType, CLng(_LocationID), CLng(_ID), _Preview)
                Case "ScheduleReport"
                    ReportObject = GalvaRia.Reporting.ScheduleReportPrint(_Setup, _ReturnObjectType, CLng(_LocationID), _StartDate, _EndDate, CLng(_ID), CLng(_ScheduleLineID), _Preview)
                Case "ScheduleResourceBuyReport"
                    ReportObject = GalvaRia.Reporting.ScheduleBuyReportPrint(_Setup, _ReturnObjectType, CLng(_LocationID), _StartDate, _EndDate, CLng(_ID), CLng(_ScheduleLineID), _Preview)
                Case "ScheduleResourceCompMakeReport"
                    ReportObject = GalvaRia.Reporting.ScheduleComponentReportPrint(_Setup, _ReturnObjectType, CLng(_LocationID), _StartDate, _EndDate, CLng(_ID), CLng(_ScheduleLineID), _Preview)
                Case "ScheduleResourceMaterialReport"
                    ReportObject = GalvaRia.Reporting.ScheduleMaterialReportPrint(_Setup, _ReturnObjectType, CLng(_LocationID), _StartDate, _EndDate, CLng(_ID), CLng(_ScheduleLineID), _Preview)
                Case "ScheduleResourceLaborReport"
                    ReportObject = GalvaRia.Reporting.ScheduleLaborReportPrint(_Setup, _ReturnObjectType, CLng(_LocationID), _StartDate, _EndDate, CLng(_ID), CLng(_ScheduleLineID), _Preview)
                Case "ProductionScheduleLaborReport"
                    ReportObject = GalvaRia.Reporting.ProductionScheduleLaborPrint(_Setup, _ReturnObjectType, CLng(_LocationID), _StartDate, _EndDate, CLng(_ID), CLng(_ScheduleLineID), _Preview)
                Case "EmployeePunchDetailReportPrint"
                    ReportObject = GalvaRia.Reporting.EmployeePunchDetailReportPrint(_Setup, _ReturnObjectType, _StartDate, _EndDate, CLng(_DepartmentID), CLng(_SupervisorID), CLng(_EmployeeID), _CurrentUser, _Preview)
            End Select
            ' Set even when no Case matched, which then clears the viewer.
            CrystalReportViewer1.ReportSource = ReportObject
        Catch ex As Exception
            ' The report name is put in the message so the user can tell which report failed.
            Me.HandleException("Error processing report " & _ReportName & ".", ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
End Class
