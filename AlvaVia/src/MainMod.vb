Imports System.Data.SqlClient
Imports System.IO
Imports System.Security.Cryptography

''' <summary>
''' Shared helpers for a database-backed Windows Forms app. All database work goes through
''' connection objects and the current user name held on MDI, opened and closed by the paired
''' OpenDBConnectionN/CloseDBConnectionN helpers. The helpers include a load-sheet builder that
''' fills a per-user temp table for reporting, password encrypt/decrypt routines that must stay
''' symmetric, a permission check, a company-settings loader that fills MDI globals, and small
''' parsing, combo-box and time-compare utilities. Each database routine opens its connection before
''' use and closes it in Finally, even if the connection was already open on entry.
''' </summary>
Module MainMod

#Region "Utility - Generic Function"

    ''' <summary>
    ''' Rebuilds the current user's rows in tmpLoadSheetReport for the schedules matching the
    ''' filters; a zero LocationID, ScheduleID or ScheduleLineID means that filter is not applied.
    ''' Each item total is split into rows no larger than the kit's load-ticket quantity. Errors are
    ''' shown in a message box and not rethrown.
    ''' </summary>
    Public Sub LoadSheetReportPreProcess(ByVal LocationID As Long, ByVal SD As Date, ByVal ED As Date, ByVal ScheduleID As Long, ByVal ScheduleLineID As Long)
        Dim SC As New SqlCommand
        Dim SC1 As New SqlCommand
        Dim SDR As SqlDataReader

        Dim tempSQL As String = ""
        Dim SQL1 As String = ""

        Try
            ' Two connections are needed because DBConn stays occupied by the open reader while
            ' SC1 inserts rows on DBConn2.
            SC.Connection = MDI.DBConn
            SC1.Connection = MDI.DBConn2

            OpenDBConnection()
            OpenDBConnection2()

            ' Only the current user's earlier rows are cleared. The filter parameters are added to
            ' SC now because the SELECT below reuses SC and its parameter collection.
            tempSQL = "DELETE FROM tmpLoadSheetReport WHERE UserName=@UserName"
            SC.CommandText = tempSQL
            SC.Parameters.Add(New SqlParameter("@SchedID", SqlDbType.BigInt)).Value = ScheduleID
            SC.Parameters.Add(New SqlParameter("@ScheduleLineID", SqlDbType.BigInt)).Value = ScheduleLineID
            SC.Parameters.Add(New SqlParameter("@LocationID", SqlDbType.BigInt)).Value = LocationID
            SC.Parameters.Add(New SqlParameter("@SD", SqlDbType.Date)).Value = SD
            SC.Parameters.Add(New SqlParameter("@ED", SqlDbType.Date)).Value = ED
            SC.Parameters.Add(New SqlParameter("@UserName", SqlDbType.VarChar)).Value = MDI.CURRENTUSER
            SC.ExecuteNonQuery()

            ' Groups items per schedule, day and kit. A null LoadTicketQty becomes 1, so each unit
            ' gets its own row. A zero becomes 9999, so effectively one row per group. A null
            ' ScheduleDay.ID becomes 0.
            tempSQL = "SELECT 
Schedule.ID AS SchedID,
MasterKit.ID AS MasterKitID,
iSNULL(ScheduleDay.ID,0) AS ScheduleDayID,
CASE WHEN ISNULL(MasterKit.LoadTicketQty,1)=0 THEN 9999 ELSE ISNULL(MasterKit.LoadTicketQty,1) END AS LoadTicketQty,
SUM(ScheduleItem.Quantity) AS SIQty

FROM 
Schedule LEFT JOIN Location ON Schedule.LocationID=Location.ID 
LEFT JOIN ScheduleLine ON Schedule.ScheduleLineID=ScheduleLine.ID
LEFT JOIN ScheduleItem ON Schedule.ID=ScheduleItem.ScheduleID
LEFT JOIN ScheduleDay ON ScheduleItem.ScheduleDayID=ScheduleDay.ID
LEFT JOIN MasterKit ON ScheduleItem.MasterKitID=MasterKit.ID

WHERE Schedule.SchedDate BETWEEN @SD AND @ED
AND (@ScheduleLineID=0 OR (Schedule.ScheduleLineID=@ScheduleLineID))
AND (@SchedID=0 OR (Schedule.ID=@SchedID))
AND (@LocationID=0 OR (Schedule.LocationID=@LocationID))

GROUP BY ScheduleLine.Name,ScheduleDay.Name,MasterKit.Name,Schedule.ID,iSNULL(ScheduleDay.ID,0),MasterKit.ID,ISNULL(MasterKit.LoadTicketQty,1)
ORDER BY ScheduleLine.Name,ScheduleDay.Name,MasterKit.Name
"
            SC.CommandText = tempSQL

            ' The inserts reuse one SC1 command, so parameters are added once with placeholder
            ' values and overwritten for each row.
            SQL1 = "INSERT INTO tmpLoadSheetReport (SchedID,ScheduleDayID, MasterKitID, LoadTicketQty, SIQty, UserName, EnteredDate) VALUES (@SchedID,@ScheduleDayID, @MasterKitID, @LoadTicketQty, @SIQty, @UserName, GETDATE())"
            SC1.CommandText = SQL1

            SC1.Parameters.Add(New SqlParameter("@SchedID", SqlDbType.BigInt)).Value = 0
            SC1.Parameters.Add(New SqlParameter("@ScheduleDayID", SqlDbType.BigInt)).Value = 0
            SC1.Parameters.Add(New SqlParameter("@MasterKitID", SqlDbType.BigInt)).Value = 0
            SC1.Parameters.Add(New SqlParameter("@LoadTicketQty", SqlDbType.BigInt)).Value = 0
            SC1.Parameters.Add(New SqlParameter("@SIQty", SqlDbType.BigInt)).Value = 0
            SC1.Parameters.Add(New SqlParameter("@UserName", SqlDbType.VarChar)).Value = MDI.CURRENTUSER


            Dim tempSIQty As Long = 0


            SDR = SC.ExecuteReader
            While SDR.Read
                ' A schedule with no items comes back from the LEFT JOINs with a null SIQty, which
                ' becomes 0, so no rows are written for it.
                tempSIQty = If(IsDBNull(SDR("SIQty")), 0L, CLng(SDR("SIQty")))

                ' Splits the total into chunks. Example: SIQty 25 with LoadTicketQty 10 inserts
                ' rows with LoadTicketQty 10, 10 and 5, and the loop stops when tempSIQty reaches
                ' -5.
                While tempSIQty > 0

                    SC1.Parameters("@SchedID").Value = SDR("SchedID")
                    SC1.Parameters("@ScheduleDayID").Value = SDR("ScheduleDayID")
                    SC1.Parameters("@MasterKitID").Value = SDR("MasterKitID")

                    ' If the remainder is larger than a ticket, a full ticket is written.
                    ' Otherwise the remainder becomes the last, smaller ticket.
                    If tempSIQty > SDR("LoadTicketQty") Then
                        SC1.Parameters("@LoadTicketQty").Value = SDR("LoadTicketQty")
                    Else
                        SC1.Parameters("@LoadTicketQty").Value = tempSIQty
                    End If

                    ' Every chunk row stores the whole group total, not the chunk size.
                    SC1.Parameters("@SIQty").Value = SDR("SIQty")
                    SC1.ExecuteNonQuery()

                    tempSIQty = CLng(tempSIQty - SDR("LoadTicketQty"))

                End While

            End While
            SDR.Close()

        Catch ex As Exception
            ' Whatever fails here, Finally still closes both connections, which also ends an open
            ' reader's use of DBConn.
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
            CloseDBConnection2()
        End Try

    End Sub

    '########################################
    '############### ENCRYPTION - DECRYPT
    '########################################

    Public Function passwordEncrypt(ByVal inText As String, ByVal key As String) As String

        ' Encrypts the UTF-16 bytes of inText with AES and returns Base64. The key and IV are
        ' derived from the key string with Rfc2898DeriveBytes and a fixed salt. passwordDecrypt
        ' must use the same encoding, salt and derivation order to reverse it.
        Dim arrText() As Byte = System.Text.Encoding.Unicode.GetBytes(inText)

        Using aesAlg As Aes = Aes.Create()


            ' Create encryption key
            Dim PDB As Rfc2898DeriveBytes = New Rfc2898DeriveBytes(key, New Byte() {
    &H50, &H4C, &H41, &H43, &H45, &H48,
    &H4F, &H4C, &H44, &H45, &H52, &H30,
    &H31
})

            ' Assign KEY and IV
            aesAlg.Key = PDB.GetBytes(32)
            ' The IV is taken from the same derived stream right after the 32 key bytes. Swapping
            ' these two calls, here or in passwordDecrypt, would yield different values and break
            ' decryption.
            aesAlg.IV = PDB.GetBytes(16)

            Using MStream As New MemoryStream()


                Using CStream As New CryptoStream(MStream, aesAlg.CreateEncryptor(), CryptoStreamMode.Write)

                    CStream.Write(arrText, 0, arrText.Length)
                    ' Closing the CryptoStream flushes the final padded block into MStream.
                    ' Reading MStream before this would lose the last block.
                    CStream.Close()

                End Using

                inText = Convert.ToBase64String(MStream.ToArray)

            End Using


        End Using


        Return inText

    End Function
    Public Function passwordDecrypt(ByVal cryptTxt As String, ByVal key As String) As String

        ' Turns spaces back into '+' so Base64 text whose '+' signs became spaces on the way still
        ' decodes. Invalid Base64 raises an exception to the caller, since nothing here catches
        ' it.
        cryptTxt = cryptTxt.Replace(" ", "+")

        Dim arrText() As Byte = Convert.FromBase64String(cryptTxt)

        Using aesAlg As Aes = Aes.Create()


            ' Create encryption key
            Dim PDB As Rfc2898DeriveBytes = New Rfc2898DeriveBytes(key, New Byte() {
            &H50, &H4C, &H41, &H43, &H45, &H48,
            &H4F, &H4C, &H44, &H45, &H52, &H30,
            &H31
            })

            ' Assign KEY and IV
            aesAlg.Key = PDB.GetBytes(32)
            ' Derived in the same order as in passwordEncrypt: 32 key bytes first, then 16 IV
            ' bytes.
            aesAlg.IV = PDB.GetBytes(16)

            Using MStream As New MemoryStream()


                Using CStream As New CryptoStream(MStream, aesAlg.CreateDecryptor(), CryptoStreamMode.Write)

                    CStream.Write(arrText, 0, arrText.Length)
                    CStream.Close()

                End Using

                ' Decoded as UTF-16 to match the Unicode encoding used when encrypting.
                cryptTxt = System.Text.Encoding.Unicode.GetString(MStream.ToArray)

            End Using


        End Using


        Return cryptTxt

    End Function

    ''' <summary>
    ''' Runs arbitrary SQL text with no parameters on DBConn6. Failures are shown in a message box
    ''' and swallowed, so callers cannot tell whether the statement succeeded.
    ''' </summary>
    Public Sub ExecuteQuery(ByVal SQL As String)

        Dim SC As New SqlCommand

        Try
            OpenDBConnection6()
            SC.Connection = MDI.DBConn6
            SC.CommandText = SQL
            SC.ExecuteNonQuery()

        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            CloseDBConnection6()
        End Try

    End Sub

    '########################################
    '############### ADMIN 
    '########################################

    Public Function ValidatePermission(ByVal PermissionName As String) As Boolean

        ' Returns True when the current user is an Admin or holds the named permission. Both
        ' checks require a count of exactly 1, so duplicate user or permission rows give False.
        ' Any database error shows a message and falls through to the final Return False.
        Dim SC As New SqlCommand
        Dim tempCnt As Integer
        Dim Admin As Boolean
        Dim UserPermission As Boolean

        Try

            'CHECK IF USER BELONGS TO ADMIN GROUP. IF SO THEN GIVE DEFAULT ACCESS
            SC.CommandText = "SELECT COUNT([Users].[ID]) " & _
                            "FROM [Users] " & _
                            "WHERE [Users].[UserName] = @UserName " & _
                            "AND [Users].[UserType] = 'Admin'"

            SC.Parameters.Add(New SqlParameter("@UserName", SqlDbType.VarChar)).Value = MDI.CURRENTUSER

            SC.Connection = MDI.DBConn4
            OpenDBConnection4()

            tempCnt = CInt(SC.ExecuteScalar)
            If tempCnt = 1 Then
                Admin = True
            Else
                Admin = False
            End If

            'IF USER DO NOT BELONG TO ADMIN GROUP CHECK IF USER HAS PERMISSION TO VIEW FORM

            If Admin = False Then

                ' The @UserName parameter added for the admin query is still in SC.Parameters and
                ' serves this query too.
                SC.CommandText = "SELECT COUNT([Users].[ID]) " & _
                                 "FROM (([Users] LEFT JOIN [UserPermission] ON [Users].[ID] = [UserPermission].[UserID]) LEFT JOIN [Permission] ON [UserPermission].[PermissionID] = [Permission].[ID]) " & _
                                 "WHERE [Users].[UserName] = @UserName " & _
                                 "AND [Permission].[Name] = @PermissionName"

                SC.Parameters.Add(New SqlParameter("@PermissionName", SqlDbType.VarChar)).Value = PermissionName

                tempCnt = CInt(SC.ExecuteScalar)
                If tempCnt = 1 Then
                    UserPermission = True
                Else
                    UserPermission = False
                End If

            End If

            ' Returning inside Try still runs Finally, so DBConn4 is closed on this path as well.
            Return Admin Or UserPermission


        Catch ex As Exception
            UserPermission = False
            MessageBox.Show("Error connecting to Database. Check network connection and try again.", "Error Connecting To DB", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        Finally
            CloseDBConnection4()
        End Try

        Return False

    End Function

    '########################################
    '############### SETUP
    '########################################

    Public Sub LoadCompanySetup()
        ' Copies the first Company row into MDI globals. A null column makes CStr or CLng throw;
        ' the exception is shown, and the fields after it keep their previous values.
        Dim SC As New SqlCommand
        Dim SDR As SqlDataReader

        Try

            OpenDBConnection()
            SC.CommandText = "SELECT *,GETDATE() AS CurrentDate FROM Company"
            SC.Connection = MDI.DBConn

            SDR = SC.ExecuteReader
            If SDR.HasRows = True Then

                SDR.Read()
                MDI.COMPANYNAME1 = CStr(SDR("Name"))
                MDI.COMPANYADDRESS1 = CStr(SDR("Address1"))
                MDI.COMPANYADDRESS2 = CStr(SDR("Address2"))
                MDI.COMPANYCITY = CStr(SDR("City"))
                MDI.COMPANYSTATE = CStr(SDR("State"))
                MDI.COMPANYZIP = CStr(SDR("Zip"))
                MDI.COMPANYPHONE = CStr(SDR("Phone"))
                MDI.COMPANYFAX = CStr(SDR("Fax"))
                MDI.COMPANYEMAIL = CStr(SDR("Email"))
                MDI.COMPANYWEBSITE = CStr(SDR("Website"))
                MDI.CurrentDate = CDate(SDR("CurrentDate"))
                ' CurrentDate comes from the database server's GETDATE, not the local clock,
                ' truncated to midnight.
                MDI.CurrentDate = MDI.CurrentDate.Date
                MDI.MINAPPVERSION = CLng(SDR("MinAppVersion"))
                SDR.Close()

            Else
                MessageBox.Show("Unable to find Company Setup Record!", "Error!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try

    End Sub

    '########################################
    '############### DB CONNECTIONS
    '########################################

    Public Sub OpenDBConnection()

        ' Opens only when the connection is not already open, so repeated calls are harmless. The
        ' matching Close helper closes unconditionally, though, so a nested caller that closes
        ' ends the connection for its outer caller too.
        If MDI.DBConn.State <> ConnectionState.Open Then
            MDI.DBConn.Open()
        End If

    End Sub
    Public Sub CloseDBConnection()

        If MDI.DBConn.State = ConnectionState.Open Then
            MDI.DBConn.Close()
        End If

    End Sub

    ''' <summary>
    ''' Same pattern as OpenDBConnection for DBConn2; each numbered pair below does the same for its
    ''' own MDI connection.
    ''' </summary>
    Public Sub OpenDBConnection2()

        If MDI.DBConn2.State <> ConnectionState.Open Then
            MDI.DBConn2.Open()
        End If

    End Sub
    Public Sub CloseDBConnection2()

        If MDI.DBConn2.State = ConnectionState.Open Then
            MDI.DBConn2.Close()
        End If

    End Sub
    Public Sub OpenDBConnection3()

        If MDI.DBConn3.State <> ConnectionState.Open Then
            MDI.DBConn3.Open()
        End If

    End Sub
    Public Sub CloseDBConnection3()

        If MDI.DBConn3.State = ConnectionState.Open Then
            MDI.DBConn3.Close()
        End If

    End Sub
    Public Sub OpenDBConnection4()

        If MDI.DBConn4.State <> ConnectionState.Open Then
            MDI.DBConn4.Open()
        End If

    End Sub
    Public Sub CloseDBConnection4()

        If MDI.DBConn4.State = ConnectionState.Open Then
            MDI.DBConn4.Close()
        End If

    End Sub
    Public Sub OpenDBConnection5()

        If MDI.DBConn5.State <> ConnectionState.Open Then
            MDI.DBConn5.Open()
        End If

    End Sub
    Public Sub CloseDBConnection5()

        If MDI.DBConn5.State = ConnectionState.Open Then
            MDI.DBConn5.Close()
        End If

    End Sub
    Public Sub OpenDBConnection6()

        If MDI.DBConn6.State <> ConnectionState.Open Then
            MDI.DBConn6.Open()
        End If

    End Sub
    Public Sub CloseDBConnection6()

        If MDI.DBConn6.State = ConnectionState.Open Then
            MDI.DBConn6.Close()
        End If

    End Sub
    Public Sub OpenDBConnection9()

        If MDI.DBConn9.State <> ConnectionState.Open Then
            MDI.DBConn9.Open()
        End If

    End Sub
    Public Sub CloseDBConnection9()

        If MDI.DBConn9.State = ConnectionState.Open Then
            MDI.DBConn9.Close()
        End If

    End Sub
    Public Sub OpenDBConnection10()

        If MDI.DBConn10.State <> ConnectionState.Open Then
            MDI.DBConn10.Open()
        End If

    End Sub
    Public Sub CloseDBConnection10()

        If MDI.DBConn10.State = ConnectionState.Open Then
            MDI.DBConn10.Close()
        End If

    End Sub

    ''' <summary>
    ''' Parses s leniently. Nothing or an empty string gives 0, and so does text IsNumeric rejects.
    ''' For example "3.5" gives 3.5 and "abc" gives 0, so callers cannot tell zero from invalid
    ''' input.
    ''' </summary>
    Public Function GetValue(ByVal s As String) As Double

        Dim v As Double = 0.0
        If s = "" Then
            Return v
        End If

        If IsNumeric(s) Then

            v = CDbl(s)

        End If

        Return v

    End Function

    ''' <summary>
    ''' Selects the first combo item whose ListItem ID, as text, equals Data. Items must be ListItem
    ''' objects, or the cast throws.
    ''' </summary>
    Public Sub LoadItemInCombo(ByRef cb As ComboBox, ByVal Data As String, Optional ByVal AddAnyway As Boolean = True)

        Dim found As Boolean = False
        For i As Integer = 0 To cb.Items.Count - 1
            If CType(cb.Items(i), ListItem).ID.ToString = Data Then
                cb.SelectedIndex = i
                found = True
                Exit For
            End If
        Next

        ' When Data is not found and AddAnyway is left at its default True, a placeholder item is
        ' added but not selected. With AddAnyway False, the combo's selection is left unchanged.
        If found = False And AddAnyway Then
            cb.Items.Add(New ListItem(Data, "ITEM NOT IN LIST"))
        End If

    End Sub

    ''' <summary>
    ''' Compares only the hour and minute of two dates, returning -1, 0 or 1; dates and seconds are
    ''' ignored. Example: 09:30 vs 09:45 gives -1, and 10:05 vs 09:50 gives 1.
    ''' </summary>
    Public Function DateCompare_Min(ByVal d1 As Date, ByVal d2 As Date) As Int16

        Dim ans As Int16 = 0

        If d1.Hour < d2.Hour Then
            ans = -1
            Return ans
        End If

        If d1.Hour = d2.Hour Then
            If d1.Minute < d2.Minute Then
                ans = -1
                Return ans
            End If

            If d1.Minute = d2.Minute Then
                ans = 0
                Return ans
            End If

            ans = 1
            Return ans
        End If

        ' Reached only when d1's hour is later than d2's. For example, 23:00 one day vs 01:00 the
        ' next day still gives 1.
        ans = 1
        Return ans

    End Function
#End Region


End Module
