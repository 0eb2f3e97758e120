''' <summary>
''' Save feedback of the entry screens: after a save the button shows "Saved" for a moment. It is
''' created in a field initializer, before the form has its controls, so it keeps no control until
''' SignalSave is called. Every caller passes Nothing for the status label.
''' </summary>
Public Class SaveMonitor
    Private WithEvents _timer As New Timer With {.Interval = 1500}
    Private _button As Button
    Private _buttonText As String

    Public Sub New(form As Form, statusLabel As ToolStripItem)
    End Sub

    Public Sub SignalSave(button As Button)
        _Restore()
        _button = button
        _buttonText = button.Text
        button.Text = "Saved"
        _timer.Start()
    End Sub

    Private Sub _Restore() Handles _timer.Tick
        _timer.Stop()
        If _button IsNot Nothing AndAlso Not _button.IsDisposed Then _button.Text = _buttonText
        _button = Nothing
    End Sub
End Class
