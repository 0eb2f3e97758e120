''' <summary>
''' Modal Yes/No question. After ShowDialog(title, message, owner), choice is True only when the
''' user answered Yes.
''' </summary>
Public Class YesNoPrompt
    Public ReadOnly Property choice As Boolean

    Public Overloads Function ShowDialog(title As String, message As String, owner As IWin32Window) As DialogResult
        Me.Text = title
        lblMessage.Text = message
        _choice = False
        If owner Is Nothing Then Return MyBase.ShowDialog()
        Return MyBase.ShowDialog(owner)
    End Function

    Private Sub btnYes_Click(sender As Object, e As EventArgs) Handles btnYes.Click
        _choice = True
        Me.DialogResult = DialogResult.Yes
    End Sub

    Private Sub btnNo_Click(sender As Object, e As EventArgs) Handles btnNo.Click
        _choice = False
        Me.DialogResult = DialogResult.No
    End Sub
End Class
