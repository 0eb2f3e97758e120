Imports System.Runtime.CompilerServices

''' <summary>
''' Shows an error that a screen caught, over that screen. Called as Me.HandleException(msg, ex),
''' as HandleException(Me, msg, ex) from inside a form, and as MDI.HandleException(msg, ex).
''' </summary>
Public Module ExceptionHandling
    <Extension()>
    Public Sub HandleException(form As Form, message As String, ex As Exception)
        MessageBox.Show(form, message & vbCrLf & vbCrLf & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    <Extension()>
    Public Sub HandleException(form As Form, owner As Form, message As String, ex As Exception)
        owner.HandleException(message, ex)
    End Sub
End Module
