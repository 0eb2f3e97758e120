' Keeps a ScheduleDay row, a name and a description, in step with SQL Server, and each call opens
' its own connection. Objects come from the parameterless constructor or are read by ID or by name
' through _Load. Save picks Create for id 0 and Update otherwise; Update snapshots the stored row,
' writes through _Save and logs Name and Description changes with EditLogger. NameOK and
' FindByName let a caller check a name against stored rows before saving, and the shared Delete
' refuses a day that ScheduleItem rows still reference.
Imports System.Data.SqlClient

Public Class ScheduleDay
#Region "Properties"
    Public ReadOnly Property id As Integer
    Public ReadOnly Property enteredDate As DateTime
    Public ReadOnly Property enteredBy As String
    Public ReadOnly Property editedDate As DateTime
    Public ReadOnly Property editedBy As String
    Public Property Name As String = ""
    Public Property Description As String = ""
#End Region


#Region "Shared Function - Delete"
    ''' <summary>
    ''' Returns False when ID is 0 or when any ScheduleItem still points to this day, and True only
    ''' after the delete statement has run.
    ''' </summary>
    Public Shared Function Delete(ID As Integer) As Boolean
        If ID Then
            Dim sql As String = "DELETE FROM ScheduleDay WHERE ID=@ID;"
            Dim sql2 As String = "SELECT ISNULL(COUNT(ID),0) FROM ScheduleItem WHERE ScheduleDayID=@ID"

            Using mDB = New SqlConnection(MDI.DBConnectionString)
                mDB.Open()
                Dim mCommand = New SqlCommand(sql2, mDB)
                mCommand.Parameters.AddWithValue("ID", ID)
                Dim totalRows As Long = GetValue(mCommand.ExecuteScalar)


                ' For example, if day 5 is used by two items, the count is 2, so the method
                ' returns False and the row stays.
                If totalRows > 0 Then
                    Return False
                End If

                Dim mCommand2 = New SqlCommand(sql, mDB)
                mCommand2.Parameters.AddWithValue("ID", ID)
                mCommand2.ExecuteNonQuery()
                Return True
            End Using
        End If

    End Function
#End Region

    ''' <summary>
    ''' Returns True when no other row shares this name. Excluding _id lets a loaded day keep its
    ''' own name: day 3 checks only rows other than 3, while an unsaved day (id 0) is checked
    ''' against every row with a nonzero ID.
    ''' </summary>
    Public Function NameOK() As Boolean

        Dim retVal As Boolean = True
        Dim sql As String = "SELECT ISNULL(COUNT(ID),0) FROM ScheduleDay WHERE Name=@Name AND ID<>@ID"
        Using mDB = New SqlConnection(MDI.DBConnectionString)
            mDB.Open()
            Dim mCommand As New SqlCommand(sql, mDB)
            With mCommand.Parameters

                .AddWithValue("@ID", _id)
                .AddWithValue("@Name", Name)
            End With

            If GetValue(mCommand.ExecuteScalar) > 0 Then
                retVal = False
            End If
        End Using
        Return retVal
    End Function

    ''' <summary>
    ''' Returns 0 when no row has the name, because ExecuteScalar yields Nothing and Nothing
    ''' converts to 0 for an Integer. When several rows share the name, the server decides which ID
    ''' comes first. The method reads no instance state.
    ''' </summary>
    Public Function FindByName(mName As String) As Integer
        Dim existingID As Integer = 0
        Dim sql As String = "SELECT ISNULL(ID,0) FROM ScheduleDay WHERE Name=@Name"
        Using mDB = New SqlConnection(MDI.DBConnectionString)
            mDB.Open()
            Dim mCommand As New SqlCommand(sql, mDB)
            With mCommand.Parameters
                .AddWithValue("@Name", mName)
            End With

            existingID = mCommand.ExecuteScalar
        End Using
        Return existingID
    End Function

    Public Sub New()
        Dim cUser As String = MDI.CURRENTUSER
        Dim [cDate] As DateTime = Now
        _id = 0
        _enteredBy = cUser
        _enteredDate = [cDate]
        _editedBy = cUser
        _editedDate = [cDate]
    End Sub
    Public Sub New(ID As Integer)
        _id = 0
        Dim sql As String = <![CDATA[
            SELECT ScheduleDay.*
            FROM ScheduleDay
            WHERE ID=@ID
            ]]>.Value

        Using mDB = New SqlConnection(MDI.DBConnectionString)
            mDB.Open()
            Dim mCommand As New SqlCommand(sql, mDB)
            mCommand.Parameters.AddWithValue("@ID", ID)
            Dim dReader As SqlDataReader = mCommand.ExecuteReader
            If dReader.Read Then
                Call _Load(dReader)
            Else
                ' As with Schedule, a missing ID raises ArgumentOutOfRangeException.
                Throw New ArgumentOutOfRangeException("Schedule Day", "Cannot find specified Item.")
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Unlike New(ID), a missing name raises nothing: the object keeps _id 0, so a later Save
    ''' inserts it. The parameter shadows the Name property, so on a miss Name stays empty instead
    ''' of taking the searched value. The audit fields also stay unset because the parameterless
    ''' constructor does not run.
    ''' </summary>
    Public Sub New(Name As String)
        _id = 0
        Dim sql As String = <![CDATA[
            SELECT ScheduleDay.*
            FROM ScheduleDay
            WHERE Name=@Name
            ]]>.Value

        Using mDB = New SqlConnection(MDI.DBConnectionString)
            mDB.Open()
            Dim mCommand As New SqlCommand(sql, mDB)
            mCommand.Parameters.AddWithValue("@Name", Name)
            Dim dReader As SqlDataReader = mCommand.ExecuteReader
            If dReader.Read Then
                Call _Load(dReader)
            End If
        End Using
    End Sub

    Public Sub Create(createdBy As String)
        ' A zero id forces _Save into its INSERT branch, so this always adds a row and logs no
        ' changes.
        _id = 0
        Call _Save(createdBy)
    End Sub

    Public Sub Save(modifiedBy As String)
        If _id = 0 Then
            Call Create(modifiedBy)
        Else
            Call Update(modifiedBy)
        End If
    End Sub

    Public Sub Update(modifiedBy As String)
        ' The snapshot must be taken before _Save, or it would already match the new values.
        Dim editLog = New ScheduleDay(_id)
        Call _Save(modifiedBy)
        Call _LogChangesFrom(editLog, modifiedBy)
    End Sub

    Private Sub _Load(dReader As SqlDataReader)
        ' No column is null-checked here, so ID, Name, Description and the audit columns must all
        ' hold values.
        _id = dReader("ID")
        Name = dReader("Name")
        Description = dReader("Description")
        _enteredBy = dReader("EnteredBy")
        _enteredDate = dReader("EnteredDate")
        _editedBy = dReader("EditedBy")
        _editedDate = dReader("EditedDate")
    End Sub

    Private Sub _LogChangesFrom(old As ScheduleDay, modifiedBy As String)
        Using editLog As New EditLogger(Me, modifiedBy)
            With editLog
                .LogIfChanged("Name", old.Name, Me.Name)
                .LogIfChanged("Description", old.Description, Me.Description)
            End With
        End Using
    End Sub

    Private Sub _Save(modifiedBy As String)
        ' Same update-or-insert batch as Schedule: an unmatched UPDATE falls through to INSERT,
        ' and either branch selects the key that _Save stores.
        Dim sql As String = <![CDATA[
            UPDATE ScheduleDay SET Name=@Name,Description=@Description,EditedDate=GETDATE(),EditedBy=@EditedBy WHERE ID=@ID;
            IF @@ROWCOUNT > 0 BEGIN
                SELECT @ID;
            END
            ELSE BEGIN
                INSERT INTO ScheduleDay (Name,Description,EnteredDate,EnteredBy,EditedDate,EditedBy) VALUES(@Name,@Description,GETDATE(),@EditedBy,GETDATE(),@EditedBy);
                SELECT @@IDENTITY;
            END
            ]]>.Value
        Using mDB = New SqlConnection(MDI.DBConnectionString)
            mDB.Open()

            Using mTrans = mDB.BeginTransaction
                Dim mCommand As SqlCommand = New SqlCommand(sql, mDB, mTrans)
                With mCommand.Parameters
                    .AddWithValue("@EditedBy", modifiedBy)
                    .AddWithValue("@ID", _id)
                    .AddWithValue("@Name", Me.Name)
                    .AddWithValue("@Description", Me.Description)
                End With
                ' If ExecuteScalar throws, Commit is skipped and disposal rolls back, leaving _id
                ' as it was.
                _id = mCommand.ExecuteScalar
                mTrans.Commit()
            End Using
        End Using
    End Sub

End Class
