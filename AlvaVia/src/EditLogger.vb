Imports System.Data.SqlClient

''' <summary>
''' Writes EditLog rows for one record: the item is the record's class name and the item ID its id.
''' Each change is written as soon as it is logged, so nothing is lost when the logger is not
''' disposed.
''' </summary>
Public Class EditLogger
    Implements IDisposable

    Private ReadOnly _item As String
    Private ReadOnly _itemId As Integer
    Private ReadOnly _user As String

    Public Sub New(entity As Object, user As String)
        _item = entity.GetType().Name
        _itemId = entity.id
        _user = user
    End Sub

    ''' <summary>
    ''' Logs the field only when the new value differs from the old one.
    ''' </summary>
    Public Sub LogIfChanged(fieldName As String, oldValue As String, newValue As String)
        If oldValue <> newValue Then LogChange(fieldName, oldValue, newValue)
    End Sub

    Public Sub LogIfChanged(fieldName As String, oldValues As HashSet(Of String), newValues As HashSet(Of String))
        If oldValues.SetEquals(newValues) Then Return
        LogChange(fieldName, String.Join(", ", oldValues.OrderBy(Function(v) v)), String.Join(", ", newValues.OrderBy(Function(v) v)))
    End Sub

    Public Sub LogChange(fieldName As String, oldValue As String, newValue As String)
        Dim sql As String = "INSERT INTO EditLog (EditDate,EditBy,Item,FieldName,ItemID,OldValue,NewValue) VALUES (GETDATE(),@EditBy,@Item,@FieldName,@ItemID,@OldValue,@NewValue)"
        Using cn As New SqlConnection(MDI.DBConnectionString)
            cn.Open()
            Dim command As New SqlCommand(sql, cn)
            With command.Parameters
                .AddWithValue("@EditBy", _user)
                .AddWithValue("@Item", _item)
                .AddWithValue("@FieldName", fieldName)
                .AddWithValue("@ItemID", _itemId)
                .AddWithValue("@OldValue", If(oldValue, ""))
                .AddWithValue("@NewValue", If(newValue, ""))
            End With
            command.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Every row is already written by LogChange, so there is nothing left to release.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub
End Class
