' Builds Crystal Reports documents from typed datasets that table adapters fill, and returns each
' one in the form the caller picks. Each report function follows the same path: point the adapter
' at Setup.CS, fill a fresh dataset, bind it to a new report, copy Setup's four header strings
' into the layout, then branch on ReturnObject. Code 0 with Preview False prints and disposes the
' report. Code 1 returns the dataset, 2 the bound report and 3 a ReportViewer showing it; the load
' sheet also takes 4. StreamToByteArray is a separate helper that turns an already built report
' into Excel bytes.
Imports System.IO

''' <summary>
''' Has no fields and only Shared functions, so calls share no state: each call makes its own
''' dataset, adapter and report object, and nothing carries over to the next call.
''' </summary>
Public Class Reporting
    ''' <summary>
    ''' Exports the given report to Excel format as a stream, then copies that stream into a new
    ''' byte array sized from its Length. A report returned by code 2 from the functions below
    ''' already has its data and headers set and can be passed here.
    ''' </summary>
    Public Shared Function StreamToByteArray(ByVal Report As CrystalDecisions.CrystalReports.Engine.ReportClass) As Byte()
        Dim oStream As Stream = Report.ExportToStream(CrystalDecisions.Shared.ExportFormatType.Excel)
        'read dataset stream into Byte Array
        Dim datArray(CInt(oStream.Length) - 1) As Byte
        ' VB array bounds are upper indexes, so Length - 1 gives exactly Length elements: a
        ' 1024-byte export declares datArray(1023), which holds indexes 0 to 1023. CInt throws
        ' OverflowException if the stream is longer than Integer.MaxValue bytes.
        oStream.Read(datArray, 0, CInt(oStream.Length))
        Return datArray
    End Function

    ''' <summary>
    ''' Fills the schedule report for the SD to ED window and the given schedule, schedule line and
    ''' location, then acts on ReturnObject. Setup is passed ByRef, but this function only reads it:
    ''' CS for the connection and Header1 to Header4 for the heading.
    ''' </summary>
    Public Shared Function ScheduleReportPrint(ByRef Setup As SetupClass, _
                                        ByVal ReturnObject As Integer, _
                                        ByVal LocationID As Long, _
                                        ByVal SD As Date, _
                                        ByVal ED As Date, _
                                        ByVal ScheduleID As Long, _
                                        ByVal ScheduleLineID As Long, _
                                        ByVal Preview As Boolean) As Object

        'Get Data
        Dim DS As New dsScheduleReport
        Dim DA As New dsScheduleReportTableAdapters.ScheduleReportTableAdapter
        Dim CR As New crptScheduleReport

        ' The connection string is replaced before Fill so the query runs against the database
        ' named in Setup.CS. If this line moved below Fill, the query would run on the adapter's
        ' own connection instead.
        DA.Connection.ConnectionString = Setup.CS

        ' The arguments follow the adapter's parameter order, not this function's: both dates,
        ' then ScheduleLineID, ScheduleID and LocationID. All three IDs are Long, so swapping any
        ' two still compiles but binds the wrong value to a query parameter.
        DA.Fill(DS.ScheduleReportDataTable, SD, ED, ScheduleLineID, ScheduleID, LocationID)

        'report
        CR.SetDataSource(DS)
        'Heading Info
        Dim Obj As CrystalDecisions.CrystalReports.Engine.TextObject
        ' Each layout is expected to hold text objects named txtHeader1 to txtHeader4. They are
        ' looked up by name and given Setup's header strings, so a renamed object in the layout no
        ' longer matches these lookups.
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader1")
        Obj.Text = Setup.Header1
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader2")
        Obj.Text = Setup.Header2
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader3")
        Obj.Text = Setup.Header3
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader4")
        Obj.Text = Setup.Header4

        ' Code 0 prints only when Preview is False. With Preview True, or with any code not tested
        ' below, no branch runs and the function ends with Nothing, having printed nothing.
        If ReturnObject = 0 And Preview = False Then
            ' One copy, collated; a start and end page of 0 prints every page. The report is
            ' closed and disposed straight after, because no reference to it leaves this function
            ' on this path.
            CR.PrintToPrinter(1, True, 0, 0)
            CR.Close()
            CR.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            ' Code 1 gives the caller only the filled dataset; the report bound to it above is not
            ' returned with it.
            Return DS
        ElseIf ReturnObject = 2 Then
            ' Code 2 returns the bound report with its headers already set, so the caller can
            ' print, export or show it; closing it is left to the caller.
            Return CR
        ElseIf ReturnObject = 3 Then
            ' Code 3 puts the report in a new ReportViewer as the source of its
            ' CrystalReportViewer1 and returns the viewer without showing it.
            Dim RV As New ReportViewer
            RV.CrystalReportViewer1.ReportSource = CR
            Return RV
        End If
    End Function

    ''' <summary>
    ''' Same steps and the same ReturnObject codes as ScheduleReportPrint, but it fills the
    ''' BuyMaterial table of dsScheduleResources and binds crptScheduleResourceBuyReport.
    ''' </summary>
    Public Shared Function ScheduleBuyReportPrint(ByRef Setup As SetupClass, _
                                       ByVal ReturnObject As Integer, _
                                       ByVal LocationID As Long, _
                                       ByVal SD As Date, _
                                       ByVal ED As Date, _
                                       ByVal ScheduleID As Long, _
                                       ByVal ScheduleLineID As Long, _
                                       ByVal Preview As Boolean) As Object
        'Get Data
        Dim DS As New dsScheduleResources
        Dim DA As New dsScheduleResourcesTableAdapters.BuyMaterialTableAdapter
        Dim CR As New crptScheduleResourceBuyReport

        ' Setup.CS must be in place before Fill runs, as in every function here.
        DA.Connection.ConnectionString = Setup.CS

        ' dsScheduleResources also carries the MakeComponent, MakeMaterial and MakeLabor tables
        ' filled by the functions below. Only BuyMaterial is filled in this new dataset, so those
        ' tables reach the report empty.
        DA.Fill(DS.BuyMaterialDataTable, SD, ED, ScheduleLineID, ScheduleID, LocationID)

        'report
        CR.SetDataSource(DS)
        'Heading Info
        Dim Obj As CrystalDecisions.CrystalReports.Engine.TextObject
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader1")
        Obj.Text = Setup.Header1
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader2")
        Obj.Text = Setup.Header2
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader3")
        Obj.Text = Setup.Header3
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader4")
        Obj.Text = Setup.Header4

        ' The same branch as above: with code 0 and Preview True, nothing matches and Nothing
        ' comes back.
        If ReturnObject = 0 And Preview = False Then
            CR.PrintToPrinter(1, True, 0, 0)
            CR.Close()
            CR.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            Return DS
        ElseIf ReturnObject = 2 Then
            Return CR
        ElseIf ReturnObject = 3 Then
            Dim RV As New ReportViewer
            RV.CrystalReportViewer1.ReportSource = CR
            Return RV
        End If
    End Function
    ''' <summary>
    ''' Fills the MakeComponent table of dsScheduleResources and binds
    ''' crptScheduleResourceCompMakeReport. It is one of four functions that share that dataset
    ''' type, each with its own layout. Filters, codes and Preview work as in ScheduleReportPrint.
    ''' </summary>
    Public Shared Function ScheduleComponentReportPrint(ByRef Setup As SetupClass, _
                                                        ByVal ReturnObject As Integer, _
                                                        ByVal LocationID As Long, _
                                                        ByVal SD As Date, _
                                                        ByVal ED As Date, _
                                                        ByVal ScheduleID As Long, _
                                                        ByVal ScheduleLineID As Long, _
                                                        ByVal Preview As Boolean) As Object
        'Get Data
        Dim DS As New dsScheduleResources
        Dim DA As New dsScheduleResourcesTableAdapters.MakeComponentTableAdapter
        Dim CR As New crptScheduleResourceCompMakeReport

        DA.Connection.ConnectionString = Setup.CS

        ' The argument order is the adapter's: SD, ED, ScheduleLineID, ScheduleID, LocationID. It
        ' is not this function's order, where LocationID comes first.
        DA.Fill(DS.MakeComponentDataTable, SD, ED, ScheduleLineID, ScheduleID, LocationID)

        'report
        CR.SetDataSource(DS)
        'Heading Info
        Dim Obj As CrystalDecisions.CrystalReports.Engine.TextObject
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader1")
        Obj.Text = Setup.Header1
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader2")
        Obj.Text = Setup.Header2
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader3")
        Obj.Text = Setup.Header3
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader4")
        Obj.Text = Setup.Header4

        ' Codes outside 0 to 3 fall through every branch and return Nothing.
        If ReturnObject = 0 And Preview = False Then
            CR.PrintToPrinter(1, True, 0, 0)
            CR.Close()
            CR.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            Return DS
        ElseIf ReturnObject = 2 Then
            Return CR
        ElseIf ReturnObject = 3 Then
            Dim RV As New ReportViewer
            RV.CrystalReportViewer1.ReportSource = CR
            Return RV
        End If
    End Function
    ''' <summary>
    ''' Fills the MakeMaterial table of dsScheduleResources and binds
    ''' crptScheduleResourceMaterialReport, with the same filters and outcome codes as the other
    ''' schedule resource functions.
    ''' </summary>
    Public Shared Function ScheduleMaterialReportPrint(ByRef Setup As SetupClass, _
                                                  ByVal ReturnObject As Integer, _
                                                  ByVal LocationID As Long, _
                                                  ByVal SD As Date, _
                                                  ByVal ED As Date, _
                                                  ByVal ScheduleID As Long, _
                                                  ByVal ScheduleLineID As Long, _
                                                  ByVal Preview As Boolean) As Object
        'Get Data
        Dim DS As New dsScheduleResources
        Dim DA As New dsScheduleResourcesTableAdapters.MakeMaterialTableAdapter
        Dim CR As New crptScheduleResourceMaterialReport

        DA.Connection.ConnectionString = Setup.CS

        ' The dataset is new for each call, so only MakeMaterial holds rows when the report is
        ' bound.
        DA.Fill(DS.MakeMaterialDataTable, SD, ED, ScheduleLineID, ScheduleID, LocationID)

        'report
        CR.SetDataSource(DS)
        'Heading Info
        Dim Obj As CrystalDecisions.CrystalReports.Engine.TextObject
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader1")
        Obj.Text = Setup.Header1
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader2")
        Obj.Text = Setup.Header2
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader3")
        Obj.Text = Setup.Header3
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader4")
        Obj.Text = Setup.Header4

        ' A printed report is disposed here. On codes 2 and 3 the report object stays alive with
        ' the caller.
        If ReturnObject = 0 And Preview = False Then
            CR.PrintToPrinter(1, True, 0, 0)
            CR.Close()
            CR.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            Return DS
        ElseIf ReturnObject = 2 Then
            Return CR
        ElseIf ReturnObject = 3 Then
            Dim RV As New ReportViewer
            RV.CrystalReportViewer1.ReportSource = CR
            Return RV
        End If
    End Function

    ''' <summary>
    ''' Fills the MakeLabor table of dsScheduleResources and binds crptScheduleResourceLaborReport.
    ''' This is a separate source and layout from ProductionScheduleLaborPrint, though both take the
    ''' same filter parameters.
    ''' </summary>
    Public Shared Function ScheduleLaborReportPrint(ByRef Setup As SetupClass, _
                                                       ByVal ReturnObject As Integer, _
                                                       ByVal LocationID As Long, _
                                                       ByVal SD As Date, _
                                                       ByVal ED As Date, _
                                                       ByVal ScheduleID As Long, _
                                                       ByVal ScheduleLineID As Long, _
                                                       ByVal Preview As Boolean) As Object
        'Get Data
        Dim DS As New dsScheduleResources
        Dim DA As New dsScheduleResourcesTableAdapters.MakeLaborTableAdapter
        Dim CR As New crptScheduleResourceLaborReport

        DA.Connection.ConnectionString = Setup.CS

        ' The same five values as the other schedule fills, passed in the adapter's order with the
        ' dates first.
        DA.Fill(DS.MakeLaborDataTable, SD, ED, ScheduleLineID, ScheduleID, LocationID)

        'report
        CR.SetDataSource(DS)
        'Heading Info
        Dim Obj As CrystalDecisions.CrystalReports.Engine.TextObject
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader1")
        Obj.Text = Setup.Header1
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader2")
        Obj.Text = Setup.Header2
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader3")
        Obj.Text = Setup.Header3
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader4")
        Obj.Text = Setup.Header4

        ' ReturnObject is compared with plain integers. 0 prints, 1 returns data, 2 returns the
        ' report and 3 returns a viewer.
        If ReturnObject = 0 And Preview = False Then
            CR.PrintToPrinter(1, True, 0, 0)
            CR.Close()
            CR.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            Return DS
        ElseIf ReturnObject = 2 Then
            Return CR
        ElseIf ReturnObject = 3 Then
            Dim RV As New ReportViewer
            RV.CrystalReportViewer1.ReportSource = CR
            Return RV
        End If
    End Function

    ''' <summary>
    ''' Builds the load sheet from two tables in one dataset. Besides codes 0 to 3 it accepts 4,
    ''' which returns the PDF export as a byte array. The rows are chosen only by UserName or
    ''' RecordID, as set out below.
    ''' </summary>
    Public Shared Function LoadSheetReportPrint(ByRef Setup As SetupClass, _
                                                ByVal ReturnObject As Integer, _
                                                ByVal LocationID As Long, _
                                                ByVal SD As Date, _
                                                ByVal ED As Date, _
                                                ByVal ScheduleID As Long, _
                                                ByVal ScheduleLineID As Long, _
                                                ByVal UserName As String, _
                                                ByVal Preview As Boolean, _
                                                Optional ByVal RecordID As Long = 0) As Object

        'Get Data
        Dim DS As New dsLoadSheetReport
        ' Two adapters fill two tables of one dataset, LoadSheetDataTable and
        ' ComponentRouterNestData, so the one report binds both at once.
        Dim DA As New dsLoadSheetReportTableAdapters.LoadSheetTableAdapter
        Dim DAN As New dsLoadSheetReportTableAdapters.ComponentRouterNestDataTableAdapter
        Dim CR As New crptLoadSheetReport

        ' Both adapters get the connection string before either Fill. Missing the second one would
        ' send the ComponentRouterNestData query to the adapter's own connection.
        DA.Connection.ConnectionString = Setup.CS
        DAN.Connection.ConnectionString = Setup.CS

        ' RecordID is optional with a default of 0, so a caller that leaves it out selects by
        ' UserName. Any other value, negative ones included, sends both tables to FillByID, and
        ' UserName is then ignored.
        If RecordID = 0 Then
            DA.Fill(DS.LoadSheetDataTable, UserName)
            DAN.Fill(DS.ComponentRouterNestData, UserName)
        Else
            ' Both tables are filled by the same key in the same branch, so the report never mixes
            ' rows chosen by UserName with rows chosen by RecordID.
            DA.FillByID(DS.LoadSheetDataTable, RecordID)
            DAN.FillByID(DS.ComponentRouterNestData, RecordID)
        End If

        'report
        CR.SetDataSource(DS)
        'Heading Info
        Dim Obj As CrystalDecisions.CrystalReports.Engine.TextObject
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader1")
        Obj.Text = Setup.Header1
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader2")
        Obj.Text = Setup.Header2
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader3")
        Obj.Text = Setup.Header3
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader4")
        Obj.Text = Setup.Header4

        ' Codes 0 to 3 behave as in the schedule functions. Code 0 with Preview True still returns
        ' Nothing.
        If ReturnObject = 0 And Preview = False Then
            CR.PrintToPrinter(1, True, 0, 0)
            CR.Close()
            CR.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            Return DS
        ElseIf ReturnObject = 2 Then
            Return CR
        ElseIf ReturnObject = 3 Then
            Dim RV As New ReportViewer
            RV.CrystalReportViewer1.ReportSource = CR
            Return RV
        ElseIf ReturnObject = 4 Then
            'Export To Stream
            Dim memStream As Stream = CR.ExportToStream(CrystalDecisions.Shared.ExportFormatType.PortableDocFormat)
            'read dataset stream into Byte Array
            Dim datArray(CInt(memStream.Length) - 1) As Byte
            ' Read as in StreamToByteArray, done inline. An empty export gives an empty array.
            memStream.Read(datArray, 0, CInt(memStream.Length))
            ' Once the bytes are copied, the stream and the report are closed and the report
            ' disposed, so only the array outlives the call. A 50,000-byte PDF gives
            ' datArray(49999).
            memStream.Close()
            CR.Close()
            CR.Dispose()
            'return byte array in place of stream
            Return datArray
        End If
    End Function
    ''' <summary>
    ''' Fills dsProductionSchedule's ProductionScheduleLaborDataTable and binds
    ''' crptProductionScheduleLaborReport. It shares the schedule filter signature and outcome codes
    ''' but uses a dataset of its own.
    ''' </summary>
    Public Shared Function ProductionScheduleLaborPrint(ByRef Setup As SetupClass, _
                                                      ByVal ReturnObject As Integer, _
                                                      ByVal LocationID As Long, _
                                                      ByVal SD As Date, _
                                                      ByVal ED As Date, _
                                                      ByVal ScheduleID As Long, _
                                                      ByVal ScheduleLineID As Long, _
                                                      ByVal Preview As Boolean) As Object

        'Get Data
        Dim DS As New dsProductionSchedule
        Dim DA As New dsProductionScheduleTableAdapters.ProductionScheduleLaborTableAdapter
        Dim CR As New crptProductionScheduleLaborReport

        DA.Connection.ConnectionString = Setup.CS

        ' Arguments go in the adapter's order: SD, ED, ScheduleLineID, ScheduleID, LocationID.
        DA.Fill(DS.ProductionScheduleLaborDataTable, SD, ED, ScheduleLineID, ScheduleID, LocationID)

        'report
        CR.SetDataSource(DS)
        'Heading Info
        Dim Obj As CrystalDecisions.CrystalReports.Engine.TextObject
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader1")
        Obj.Text = Setup.Header1
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader2")
        Obj.Text = Setup.Header2
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader3")
        Obj.Text = Setup.Header3
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader4")
        Obj.Text = Setup.Header4

        ' Codes 0 to 3 only; code 4 is not handled here and returns Nothing.
        If ReturnObject = 0 And Preview = False Then
            CR.PrintToPrinter(1, True, 0, 0)
            CR.Close()
            CR.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            Return DS
        ElseIf ReturnObject = 2 Then
            Return CR
        ElseIf ReturnObject = 3 Then
            Dim RV As New ReportViewer
            RV.CrystalReportViewer1.ReportSource = CR
            Return RV
        End If
    End Function

    ''' <summary>
    ''' Filters by location and master kit only. There is no date range or schedule, unlike the
    ''' schedule functions above.
    ''' </summary>
    Public Shared Function BOMPrint(ByRef Setup As SetupClass, _
                                   ByVal ReturnObject As Integer, _
                                   ByVal LocationID As Long, _
                                   ByVal MasterKitID As Long, _
                                   ByVal Preview As Boolean) As Object
        'Get Data
        Dim DS As New dsBOM
        Dim DA As New dsBOMTableAdapters.BOMTableAdapter
        Dim CR As New crptBOMReport

        DA.Connection.ConnectionString = Setup.CS

        ' Here LocationID comes before MasterKitID, which matches this function's own order. Both
        ' are Long, so reversing them compiles but binds each value to the other parameter.
        DA.Fill(DS.BOMDataTable, LocationID, MasterKitID)

        'report
        CR.SetDataSource(DS)
        'Heading Info
        Dim Obj As CrystalDecisions.CrystalReports.Engine.TextObject
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader1")
        Obj.Text = Setup.Header1
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader2")
        Obj.Text = Setup.Header2
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader3")
        Obj.Text = Setup.Header3
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader4")
        Obj.Text = Setup.Header4

        ' Code 0 with Preview False prints one copy of every page and then frees the report.
        If ReturnObject = 0 And Preview = False Then
            CR.PrintToPrinter(1, True, 0, 0)
            CR.Close()
            CR.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            Return DS
        ElseIf ReturnObject = 2 Then
            Return CR
        ElseIf ReturnObject = 3 Then
            Dim RV As New ReportViewer
            RV.CrystalReportViewer1.ReportSource = CR
            Return RV
        End If
    End Function

    ''' <summary>
    ''' Lists components from a table filled without filters. ShowDetails decides whether the
    ''' layout's Section3 is shown.
    ''' </summary>
    Public Shared Function ComponentListingPrint(ByRef Setup As SetupClass, _
                           ByVal ReturnObject As Integer, _
                           ByVal ShowDetails As Boolean, _
                           ByVal Preview As Boolean) As Object
        'Get Data
        Dim DS As New dsComponentListing
        Dim DA As New dsComponentListingTableAdapters.ComponentTableAdapter
        Dim CR As New crptComponentListingReport

        DA.Connection.ConnectionString = Setup.CS

        ' Fill takes no filter arguments, so the dataset holds every row the adapter's query
        ' returns.
        DA.Fill(DS.ComponentDataTable)

        'report
        CR.SetDataSource(DS)

        'Heading Info
        Dim Obj As CrystalDecisions.CrystalReports.Engine.TextObject
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader1")
        Obj.Text = Setup.Header1
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader2")
        Obj.Text = Setup.Header2
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader3")
        Obj.Text = Setup.Header3
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader4")
        Obj.Text = Setup.Header4

        ' ShowDetails False sets EnableSuppress True, which hides Section3. This runs after the
        ' headers and before the branch, so the printed, returned and viewed report all carry the
        ' choice. For code 1 only the dataset is returned, and the setting has no effect on it.
        If ShowDetails Then
            CR.Section3.SectionFormat.EnableSuppress = False
        Else
            CR.Section3.SectionFormat.EnableSuppress = True
        End If

        If ReturnObject = 0 And Preview = False Then
            CR.PrintToPrinter(1, True, 0, 0)
            CR.Close()
            CR.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            Return DS
        ElseIf ReturnObject = 2 Then
            Return CR
        ElseIf ReturnObject = 3 Then
            Dim RV As New ReportViewer
            RV.CrystalReportViewer1.ReportSource = CR
            Return RV
        End If
    End Function

    ''' <summary>
    ''' Binds the whole MasterKitDataTable to crptMasterKitListingReport. With no filters, only
    ''' ReturnObject and Preview change the outcome.
    ''' </summary>
    Public Shared Function MasterKitListingPrint(ByRef Setup As SetupClass, _
                          ByVal ReturnObject As Integer, _
                          ByVal Preview As Boolean) As Object
        'Get Data
        Dim DS As New dsMasterKitListing
        Dim DA As New dsMasterKitListingTableAdapters.MasterKitTableAdapter
        Dim CR As New crptMasterKitListingReport

        ' The connection string comes from Setup in the same way as every other function in this
        ' class.
        DA.Connection.ConnectionString = Setup.CS

        DA.Fill(DS.MasterKitDataTable)

        'report
        CR.SetDataSource(DS)

        'Heading Info
        Dim Obj As CrystalDecisions.CrystalReports.Engine.TextObject
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader1")
        Obj.Text = Setup.Header1
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader2")
        Obj.Text = Setup.Header2
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader3")
        Obj.Text = Setup.Header3
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader4")
        Obj.Text = Setup.Header4

        If ReturnObject = 0 And Preview = False Then
            CR.PrintToPrinter(1, True, 0, 0)
            CR.Close()
            CR.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            Return DS
        ElseIf ReturnObject = 2 Then
            Return CR
        ElseIf ReturnObject = 3 Then
            Dim RV As New ReportViewer
            RV.CrystalReportViewer1.ReportSource = CR
            Return RV
        End If
    End Function
    ''' <summary>
    ''' Binds the OperationDataTable, filled whole by OperationeTableAdapter, to
    ''' crptOperationListingReport, with the same four outcome codes.
    ''' </summary>
    Public Shared Function OperationListingPrint(ByRef Setup As SetupClass, _
                           ByVal ReturnObject As Integer, _
                           ByVal Preview As Boolean) As Object
        'Get Data
        Dim DS As New dsOperationListing
        Dim DA As New dsOperationListingTableAdapters.OperationeTableAdapter
        Dim CR As New crptOperationListingReport

        DA.Connection.ConnectionString = Setup.CS

        ' No filter values are passed, so the rows are whatever the adapter's query returns in
        ' full.
        DA.Fill(DS.OperationDataTable)

        'report
        CR.SetDataSource(DS)

        'Heading Info
        Dim Obj As CrystalDecisions.CrystalReports.Engine.TextObject
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader1")
        Obj.Text = Setup.Header1
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader2")
        Obj.Text = Setup.Header2
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader3")
        Obj.Text = Setup.Header3
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader4")
        Obj.Text = Setup.Header4

        If ReturnObject = 0 And Preview = False Then
            CR.PrintToPrinter(1, True, 0, 0)
            CR.Close()
            CR.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            Return DS
        ElseIf ReturnObject = 2 Then
            Return CR
        ElseIf ReturnObject = 3 Then
            Dim RV As New ReportViewer
            RV.CrystalReportViewer1.ReportSource = CR
            Return RV
        End If
    End Function

    ''' <summary>
    ''' Binds the RawMaterialDataTable, filled without filters, to crptRawMaterialListingReport.
    ''' Outcomes follow codes 0 to 3.
    ''' </summary>
    Public Shared Function RawMaterialListingPrint(ByRef Setup As SetupClass, _
                           ByVal ReturnObject As Integer, _
                           ByVal Preview As Boolean) As Object
        'Get Data
        Dim DS As New dsRawMaterialListing
        Dim DA As New dsRawMaterialListingTableAdapters.RawMaterialTableAdapter
        Dim CR As New crptRawMaterialListingReport

        DA.Connection.ConnectionString = Setup.CS

        DA.Fill(DS.RawMaterialDataTable)

        'report
        CR.SetDataSource(DS)

        'Heading Info
        Dim Obj As CrystalDecisions.CrystalReports.Engine.TextObject
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader1")
        Obj.Text = Setup.Header1
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader2")
        Obj.Text = Setup.Header2
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader3")
        Obj.Text = Setup.Header3
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader4")
        Obj.Text = Setup.Header4

        ' With code 0 and Preview True, nothing is printed or returned.
        If ReturnObject = 0 And Preview = False Then
            CR.PrintToPrinter(1, True, 0, 0)
            CR.Close()
            CR.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            Return DS
        ElseIf ReturnObject = 2 Then
            Return CR
        ElseIf ReturnObject = 3 Then
            Dim RV As New ReportViewer
            RV.CrystalReportViewer1.ReportSource = CR
            Return RV
        End If
    End Function

    ''' <summary>
    ''' Binds the VendorDataTable, filled without filters, to crptVendorListingReport. It follows
    ''' the same steps as the other listing functions.
    ''' </summary>
    Public Shared Function VendorListingPrint(ByRef Setup As SetupClass, _
           ByVal ReturnObject As Integer, _
           ByVal Preview As Boolean) As Object
        'Get Data
        Dim DS As New dsVendorListing
        Dim DA As New dsVendorListingTableAdapters.VendorTableAdapter
        Dim CR As New crptVendorListingReport

        DA.Connection.ConnectionString = Setup.CS

        DA.Fill(DS.VendorDataTable)

        'report
        CR.SetDataSource(DS)

        'Heading Info
        Dim Obj As CrystalDecisions.CrystalReports.Engine.TextObject
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader1")
        Obj.Text = Setup.Header1
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader2")
        Obj.Text = Setup.Header2
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader3")
        Obj.Text = Setup.Header3
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader4")
        Obj.Text = Setup.Header4

        ' After printing, the report is closed and disposed. The other codes leave the report or
        ' viewer to the caller.
        If ReturnObject = 0 And Preview = False Then
            CR.PrintToPrinter(1, True, 0, 0)
            CR.Close()
            CR.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            Return DS
        ElseIf ReturnObject = 2 Then
            Return CR
        ElseIf ReturnObject = 3 Then
            Dim RV As New ReportViewer
            RV.CrystalReportViewer1.ReportSource = CR
            Return RV
        End If
    End Function

    ''' <summary>
    ''' Lists the employees' punches, by department and employee, dated SD to ED inclusive. A
    ''' DepartmentID, SupervisorID or EmployeeID other than 0 keeps only that department, that
    ''' supervisor's employees or that employee. It uses codes 0 to 3. UserName is the user the
    ''' report is run for; it selects no rows.
    ''' </summary>
    Public Shared Function EmployeePunchDetailReportPrint(ByRef Setup As SetupClass, _
                                                          ByVal ReturnObject As Integer, _
                                                          ByVal SD As Date, _
                                                          ByVal ED As Date, _
                                                          ByVal DepartmentID As Long, _
                                                          ByVal SupervisorID As Long, _
                                                          ByVal EmployeeID As Long, _
                                                          ByVal UserName As String, _
                                                          ByVal Preview As Boolean) As Object
        'Get Data
        Dim DS As New dsEmployeePunchDetail
        ' One adapter fills one table, and the dataset is new for each call.
        Dim DA As New dsEmployeePunchDetailTableAdapters.EmployeePunchDetailTableAdapter
        Dim CR As New crptEmployeePunchDetailReport

        DA.Connection.ConnectionString = Setup.CS

        ' Unlike the schedule fills, the argument order here matches the signature: SD, ED,
        ' DepartmentID, SupervisorID, EmployeeID. The three IDs are all Long, so their order must
        ' stay in step with the adapter's parameters.
        DA.Fill(DS.EmployeePunchDetailDataTable, SD, ED, DepartmentID, SupervisorID, EmployeeID)

        'report
        CR.SetDataSource(DS)

        'Heading Info
        Dim Obj As CrystalDecisions.CrystalReports.Engine.TextObject
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader1")
        Obj.Text = Setup.Header1
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader2")
        Obj.Text = Setup.Header2
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader3")
        Obj.Text = Setup.Header3
        Obj = CR.ReportDefinition.ReportObjects.Item("txtHeader4")
        Obj.Text = Setup.Header4

        ' Code 4 is not handled here. Like any code outside 0 to 3, or code 0 with Preview True,
        ' it returns Nothing.
        If ReturnObject = 0 And Preview = False Then
            CR.PrintToPrinter(1, True, 0, 0)
            CR.Close()
            CR.Dispose()
            Return Nothing
        ElseIf ReturnObject = 1 Then
            Return DS
        ElseIf ReturnObject = 2 Then
            Return CR
        ElseIf ReturnObject = 3 Then
            Dim RV As New ReportViewer
            RV.CrystalReportViewer1.ReportSource = CR
            Return RV
        End If
    End Function


End Class
