' Adds SqlParameterCollection overloads that each choose a sentinel value to send as DBNull
' instead of itself, picked by the value's type.
Imports System.Data.SqlClient
Imports System.Runtime.CompilerServices

<Extension()>
Module SqlParameterCollectionExtensions
    ' These methods allow you to choose whether to insert nulls into the
    ' database when a nullable parameter is empty.

    <Extension()>
    Sub AddWithSafeValue(this As SqlParameterCollection, name As String, value As Boolean?)
        If value.HasValue Then
            this.AddWithValue(name, value.Value)
        Else
            this.AddWithValue(name, System.DBNull.Value)
        End If
    End Sub

    ''' <summary>
    ''' NaN becomes NULL; infinities and 0 pass through as numbers.
    ''' </summary>
    <Extension()>
    Sub AddWithSafeValue(this As SqlParameterCollection, name As String, value As Double)
        If Double.IsNaN(value) Then
            this.AddWithValue(name, System.DBNull.Value)
        Else
            this.AddWithValue(name, value)
        End If
    End Sub

    ''' <summary>
    ''' Zero counts as empty, so an Integer parameter can never store 0; for example, a key of 0 is
    ''' saved as NULL.
    ''' </summary>
    <Extension()>
    Sub AddWithSafeValue(this As SqlParameterCollection, name As String, value As Integer)
        If value = 0 Then
            this.AddWithValue(name, System.DBNull.Value)
        Else
            this.AddWithValue(name, value)
        End If
    End Sub

    ''' <summary>
    ''' Only Nothing becomes NULL; an empty string is sent as an empty string.
    ''' </summary>
    <Extension()>
    Sub AddWithSafeValue(this As SqlParameterCollection, name As String, value As String)
        If value Is Nothing Then
            this.AddWithValue(name, System.DBNull.Value)
        Else
            this.AddWithValue(name, value)
        End If
    End Sub
End Module
