Imports System.IO
Imports System.Windows

Public Class PdfViewer

    Public Sub LoadDocument(pdfTitle As String, pdfData As Byte())
        'Load the blank document first because IE will leave the old loaded PDF ON LOAD EVEN THOUGH
        'we call .stop and .clear!!
        Me.wbDoc.Navigate("about:blank")
        ' ReadyState only advances while window messages are pumped, so this loop waits here until
        ' the blank page has loaded.
        While (Me.wbDoc.ReadyState <> WebBrowserReadyState.Complete)
            Forms.Application.DoEvents()
        End While
        Me.Text = pdfTitle
        ' The file name is the current time to hundredths of a second, sixteen digits followed by
        ' ".pdf".
        Dim tempFile As String = System.IO.Path.GetTempPath & Now.ToString("yyyyMMddHHmmssff") & ".pdf"
        Using strm As New System.IO.FileStream(tempFile, FileMode.Create, FileAccess.Write)
            strm.Write(pdfData, 0, pdfData.Length)
        End Using
        Me.wbDoc.Navigate(tempFile)
    End Sub
    Public Sub LoadDocument(pdfTitle As String, pdfFilename As String)
        Me.Text = pdfTitle
        Me.wbDoc.Navigate(pdfFilename)
    End Sub

End Class
