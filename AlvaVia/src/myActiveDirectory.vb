Imports System.DirectoryServices

''' <summary>
''' Directory sign-in check through System.DirectoryServices: binds to the directory at path
''' (LDAP://host:port/base) as the user with the password, then looks the account up.
''' </summary>
Public Module myActiveDirectory
    ''' <summary>
    ''' Returns the account's common name, or "" when the bind succeeds but the account is not
    ''' found under the path. A wrong password or unknown user fails the bind with the directory's
    ''' exception.
    ''' </summary>
    Public Function AuthenticateUser(path As String, user As String, password As String) As String
        Using entry As New DirectoryEntry(path, user, password)
            Using searcher As New DirectorySearcher(entry)
                searcher.Filter = "(sAMAccountName=" & _EscapeFilterValue(user) & ")"
                searcher.PropertiesToLoad.Add("cn")
                Dim result As SearchResult = searcher.FindOne()
                If result Is Nothing OrElse result.Properties("cn").Count = 0 Then Return ""
                Return CStr(result.Properties("cn")(0))
            End Using
        End Using
    End Function

    Private Function _EscapeFilterValue(value As String) As String
        Return value.Replace("\", "\5c").Replace("*", "\2a").Replace("(", "\28").Replace(")", "\29").Replace(ChrW(0), "\00")
    End Function
End Module
