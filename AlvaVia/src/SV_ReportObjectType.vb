''' <summary>
''' What ReportProcessQueue asks GalvaRia.Reporting to return: Document is code 2, the bound report.
''' </summary>
Public Enum SV_ReportObjectType
    Document = 2
End Enum
