' Builds one combined PDF of load sheets for a user. For each ticket queued under that name in
' tmpLoadSheetReport, the generated load sheet is appended, followed by the master kit's stored
' document when one exists. Tickets are processed in ID order. The merged file is written to a
' temp folder and its path is returned.
Imports System.Data.SqlClient
Imports System.IO
Imports PdfSharp.Pdf
Imports PdfSharp.Pdf.IO

Module MiscReports
    Public Function LoadSheets(ByVal UserName As String) As String

        Using doc = New PdfDocument()
            Dim sqlCMD As New SqlCommand
            Try
                sqlCMD.Connection = MDI.DBConn
                MainMod.OpenDBConnection()
                Dim SQL As String = ""

                'Select
                SQL = "SELECT tmpLoadSheetReport.ID AS TicketID,MasterKit.DocName,MasterKit.DocSize,MasterKit.DocType,MasterKit.DocData
                        FROM tmpLoadSheetReport LEFT JOIN MasterKit ON tmpLoadSheetReport.MasterKitID=MasterKit.ID
                        WHERE tmpLoadSheetReport.UserName=@UserName
                        ORDER BY tmpLoadSheetReport.ID"

                sqlCMD.CommandText = SQL
                sqlCMD.Parameters.AddWithValue("UserName", UserName)
                Dim sqlREAD As SqlDataReader = sqlCMD.ExecuteReader
                Dim abc As Object

                While sqlREAD.Read
                    ' The report is rendered once per ticket, with the ticket ID as the last
                    ' argument, and the result is treated as PDF bytes.
                    abc = GalvaRia.Reporting.LoadSheetReportPrint(MDI.AlvaViaReportingSetup, 4, 0, Now.Date, Now.Date, 0, 0, UserName, False, CLng(sqlREAD("TicketID")))
                    Using stream = New MemoryStream(CType(abc, Byte()))
                        'create the PdfImportedPages
                        Using pdf = PdfReader.Open(stream, PdfDocumentOpenMode.Import)
                            ' Import mode is what allows these pages to be added to the merged
                            ' document. For example, ticket 1 with a one-page sheet and a
                            ' three-page kit document, followed by ticket 2 with no kit, gives the
                            ' pages in this order: sheet 1, the three kit pages, then sheet 2.
                            For i = 0 To pdf.PageCount - 1
                                doc.AddPage(pdf.Pages(i))
                            Next
                        End Using
                    End Using

                    ' The LEFT JOIN leaves DocData null for tickets with no master kit. For those
                    ' tickets, only the load sheet pages are added.
                    If sqlREAD("DocData") IsNot DBNull.Value Then
                        Using stream = New MemoryStream(CType(sqlREAD("DocData"), Byte()))
                            'create the PdfImportedPages
                            Using pdf = PdfReader.Open(stream, PdfDocumentOpenMode.Import)
                                For i = 0 To pdf.PageCount - 1
                                    doc.AddPage(pdf.Pages(i))
                                Next
                            End Using
                        End Using
                    End If

                End While
                sqlREAD.Close()

                ' Files go into an LS subfolder of the temp path, which is created on first use.
                Dim dirName As String = System.IO.Path.GetTempPath & "LS\"
                If Not System.IO.Directory.Exists(dirName) Then
                    System.IO.Directory.CreateDirectory(dirName)
                End If

                ' Each run gets its own file name, so a previous file still open elsewhere does not block the save.
                Dim filename As String = String.Format("{0}LoadSheet-{1}.pdf", dirName, Guid.NewGuid().ToString("N"))
                doc.Save(filename)
                ' The path is assigned only after a successful save. If any step fails, the
                ' function returns Nothing.
                LoadSheets = filename
            Catch ex As Exception
                ' The error is passed to the MDI handler rather than rethrown, and the Finally
                ' block still closes the connection.
                MDI.HandleException("Error creating Load Sheets.", ex)
            Finally
                CloseDBConnection()
            End Try
        End Using
    End Function

End Module
