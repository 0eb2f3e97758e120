''' <summary>
''' Save feedback of the entry screens: after a save the button shows "Saved" for a moment, and a
''' status label, when one is given, tells which screen was saved and when. It is created in a
''' field initializer, before the form has its controls, so it keeps only the references.
''' </summary>
Public Class SaveMonitor
    Private ReadOnly _form As Form
    Private ReadOnly _statusLabel As ToolStripItem
    Private WithEvents _timer As New Timer With {.Interval = 1500}
    Private _button As Button
    Private _buttonText As String

    Public Sub New(form As Form, statusLabel As ToolStripItem)
        _form = form
        _statusLabel = statusLabel
    End Sub

    Public Sub SignalSave(button As Button)
        _Restore()
        _button = button
        _buttonText = button.Text
        button.Text = "Saved"
        If _statusLabel IsNot Nothing Then _statusLabel.Text = _form.Text & " saved " & Now.ToString("T")
        _timer.Start()
    End Sub

    Private Sub _Restore() Handles _timer.Tick
        _timer.Stop()
        If _button IsNot Nothing AndAlso Not _button.IsDisposed Then _button.Text = _buttonText
        _button = Nothing
    End Sub
End Class
