''' <summary>
''' Error provider of the entry screens: SetError marks a field (an empty message clears the mark),
''' and HasErrors tells whether any field is still marked, which the screens use to gate Save.
''' </summary>
Public Class Validator
    Inherits ErrorProvider

    Private ReadOnly _errors As New Dictionary(Of Control, String)

    ''' <summary>
    ''' While False, SetError marks nothing and HasErrors stays False.
    ''' </summary>
    Public Property Enabled As Boolean = True

    Public Overloads Sub SetError(control As Control, value As String)
        If Not Enabled OrElse String.IsNullOrEmpty(value) Then
            _errors.Remove(control)
            MyBase.SetError(control, "")
        Else
            _errors(control) = value
            MyBase.SetError(control, value)
        End If
    End Sub

    Public Overloads Sub Clear()
        For Each c As Control In New List(Of Control)(_errors.Keys)
            MyBase.SetError(c, "")
        Next
        _errors.Clear()
    End Sub

    Public ReadOnly Property HasErrors As Boolean
        Get
            Return _errors.Count > 0
        End Get
    End Property
End Class
