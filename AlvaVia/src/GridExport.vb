' Writes the visible columns of a grid to a CSV file that the user picks. The file gets a header
' line of column titles, then one line per grid row.
Imports System.Reflection
Imports System.IO
Module GridExport
    Public Sub ExportGridToCSV(ByRef grid As DataGridView)
        ' An empty grid ends the export before any dialog is shown.
        If grid.RowCount <= 0 Then
            Return
        End If

        Dim sfd As New SaveFileDialog

        sfd.Filter = "Comma Delimited CSV | *.csv"
        sfd.DefaultExt = "csv"

        Dim dr As DialogResult = sfd.ShowDialog()

        ' A cancelled dialog or a blank file name leaves without creating a file.
        If dr <> Windows.Forms.DialogResult.OK Or String.IsNullOrWhiteSpace(sfd.FileName) Then
            Exit Sub
        End If

        Dim strFile = sfd.FileName
        Dim sw As New StreamWriter(strFile)

        ' Export the column headers  
        Dim firstHeader As Boolean = True
        For i = 0 To grid.Columns.Count - 1
            If i >= 0 And grid.Columns.Item(i).Visible = True Then
                ' The flag puts a comma before every header except the first, so no line starts
                ' with a separator.
                If firstHeader Then firstHeader = False Else sw.Write(",")
                sw.Write(grid.Columns.Item(i).HeaderText)
            End If
        Next
        sw.WriteLine()

        ' Now export the data.  
        For i = 0 To grid.Rows.Count - 1
            Dim Row As DataGridViewRow = grid.Rows.Item(i)
            Dim firstCell As Boolean = True
            For j As Integer = 0 To grid.Columns.Count - 1
                If j >= 0 And grid.Columns.Item(j).Visible = True Then
                    If firstCell Then firstCell = False Else sw.Write(",")
                    ' Null, DBNull or missing values are written as empty fields.
                    Dim str As String = ""
                    If Not Row.Cells(j) Is DBNull.Value And Not Row.Cells(j).Value Is DBNull.Value Then
                        If Not Row.Cells(j).Value Is Nothing Then
                            str = Row.Cells(j).Value.ToString()
                        Else
                            str = ""
                        End If
                    End If
                    ' Commas and line breaks inside a value become spaces so each cell stays one
                    ' field and each row one line; "Smith, Jo" is written as "Smith  Jo".
                    sw.Write(str.Replace(",", " ").Replace(vbNewLine, " "))
                End If
            Next
            sw.WriteLine()
        Next
        sw.Close()
    End Sub

End Module
