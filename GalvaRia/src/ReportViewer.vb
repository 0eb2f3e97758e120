''' <summary>
''' Form that holds a Crystal report viewer. Reporting returns it unshown for code 3, with the
''' bound report set as the viewer's ReportSource.
''' </summary>
Public Class ReportViewer

End Class
