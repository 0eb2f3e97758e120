' Loads, saves, deletes and change-logs one Schedule row in SQL Server, and each call opens its
' own connection from MDI.DBConnectionString. A schedule comes from the parameterless constructor,
' which leaves id at 0, or from New(ID), which reads the row and its joined names through _Load.
' Save routes on id: 0 goes to Create, anything else to Update. Update reads the stored copy,
' writes through _Save and then logs field differences with EditLogger. _Save's single batch
' updates by id, or inserts when nothing matched, and writes the resulting id back to the object.
Imports System.Data.SqlClient

''' <summary>
''' Holds one Schedule row with its location, schedule line and date block names. An id of 0
''' means the row has not been stored yet.
''' </summary>
Public Class Schedule
#Region "Properties"
    Public ReadOnly Property id As Integer
    Public ReadOnly Property enteredDate As DateTime
    Public ReadOnly Property enteredBy As String
    Public ReadOnly Property editedDate As DateTime
    Public ReadOnly Property editedBy As String
    Public Property ScheduleDate As DateTime = Now().Date
    Public Property DateBlockID As Long = 0
    Public Property DateBlockName As String = ""
    Public Property ScheduleLineID As Long = 0
    Public Property ScheduleLineName As String = ""
    Public Property LocationID As Long = 0
    Public Property LocationName As String = ""
    Public Property Status As String = ""
    Public Property Notes As String = ""
    Public Property Name As String = ""

#End Region

#Region "Shared Function - Delete"
    ''' <summary>
    ''' Returns False without touching the database when ID is 0, because only a nonzero Integer
    ''' converts to True. Otherwise it returns True once the batch runs, whether or not any row
    ''' matched.
    ''' </summary>
    Public Shared Function Delete(ID As Integer) As Boolean
        If ID Then
            ' One batch removes the schedule and its ScheduleItem and ScheduleItemAssembly rows,
            ' all keyed by the same ID.
            Dim sql As String = "DELETE FROM Schedule WHERE ID=@ID;DELETE FROM ScheduleItem WHERE ScheduleID=@ID;DELETE FROM ScheduleItemAssembly WHERE ScheduleID=@ID;"
            Using mDB = New SqlConnection(MDI.DBConnectionString)
                mDB.Open()

                Dim mCommand = New SqlCommand(sql, mDB)
                mCommand.Parameters.AddWithValue("ID", ID)
                mCommand.ExecuteNonQuery()
                Return True
            End Using
        End If
    End Function
#End Region

    ''' <summary>
    ''' Stamps the current user and time in memory only; _Save writes GETDATE() and its modifiedBy
    ''' argument, so these values are never stored.
    ''' </summary>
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
        ' The left joins keep the schedule even when its location or line row is missing; that name then
        ' loads as an empty string.
        Dim sql As String = <![CDATA[
            SELECT Schedule.*,ISNULL(Location.Name,'') AS LocationName,ISNULL(ScheduleLine.Name,'') AS ScheduleLineName,ISNULL(DateBlock.Name,'') AS DateBlockName
            FROM Schedule LEFT JOIN Location ON Schedule.LocationID=Location.ID LEFT JOIN ScheduleLine ON Schedule.ScheduleLineID=ScheduleLine.ID LEFT JOIN DateBlock ON Schedule.DateBlockID=DateBlock.ID
            WHERE Schedule.ID=@ID
            ]]>.Value

        Using mDB = New SqlConnection(MDI.DBConnectionString)
            mDB.Open()
            Dim mCommand As New SqlCommand(sql, mDB)
            mCommand.Parameters.AddWithValue("@ID", ID)
            Dim dReader As SqlDataReader = mCommand.ExecuteReader
            ' A missing row raises ArgumentOutOfRangeException, so callers must pass an ID that
            ' exists.
            If dReader.Read Then
                Call _Load(dReader)
            Else
                Throw New ArgumentOutOfRangeException("Schedule", "Cannot find specified Item.")
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Resetting _id to 0 makes _Save's UPDATE match nothing and fall through to INSERT, so Create
    ''' on a loaded schedule stores a new copy and leaves the original row alone; this path writes
    ''' no change log.
    ''' </summary>
    Public Sub Create(createdBy As String)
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
        ' The stored copy must be read before _Save runs; read afterwards it would already hold
        ' the new values and every comparison would match.
        Dim editLog = New Schedule(_id)
        Call _Save(modifiedBy)
        Call _LogChangesFrom(editLog, modifiedBy)
    End Sub

    Private Sub _Load(dReader As SqlDataReader)
        _id = dReader("ID")
        ScheduleDate = dReader("SchedDate")
        ' Only ScheduleLineID, DateBlockID and Name are null-checked and become 0 or an empty
        ' string; the other columns are converted directly and must hold values.
        If Not dReader("ScheduleLineID") Is DBNull.Value Then
            ScheduleLineID = dReader("ScheduleLineID")
        Else
            ScheduleLineID = 0
        End If

        If Not dReader("Name") Is DBNull.Value Then
            Name = dReader("Name")
        Else
            Name = ""
        End If

        ' The name columns cannot arrive as NULL because the query wraps them in ISNULL.
        ScheduleLineName = dReader("ScheduleLineName")
        If Not dReader("DateBlockID") Is DBNull.Value Then
            DateBlockID = dReader("DateBlockID")
        Else
            DateBlockID = 0
        End If
        DateBlockName = dReader("DateBlockName")
        LocationID = dReader("LocationID")
        LocationName = dReader("LocationName")
        Status = dReader("Status")
        Notes = dReader("Notes")
        _enteredBy = dReader("EnteredBy")
        _enteredDate = dReader("EnteredDate")
        _editedBy = dReader("EditedBy")
        _editedDate = dReader("EditedDate")
    End Sub

    ''' <summary>
    ''' Line, date block and location are compared by their name properties, so changing only an ID
    ''' while leaving the matching name unchanged logs nothing for that field.
    ''' </summary>
    Private Sub _LogChangesFrom(old As Schedule, modifiedBy As String)
        Using editLog As New EditLogger(Me, modifiedBy)
            With editLog
                .LogIfChanged("Schedule Date", old.ScheduleDate, Me.ScheduleDate)
                .LogIfChanged("Schedule Line", old.ScheduleLineName, Me.ScheduleLineName)
                .LogIfChanged("Date Block", old.DateBlockName, Me.DateBlockName)
                .LogIfChanged("Location", old.LocationName, Me.LocationName)
                .LogIfChanged("Status", old.Status, Me.Status)
                .LogIfChanged("Notes", old.Notes, Me.Notes)
                .LogIfChanged("Name", old.Name, Me.Name)
            End With
        End Using
    End Sub

    Private Sub _Save(modifiedBy As String)
        ' When the UPDATE touches no row, because _id is 0 or the row is gone, the INSERT branch
        ' runs and @@IDENTITY returns the new key; otherwise the batch echoes the existing ID.
        Dim sql As String = <![CDATA[
            UPDATE Schedule SET SchedDate=@SchedDate,LocationID=@LocationID,ScheduleLineID=@ScheduleLineID,DateBlockID=@DateBlockID,Status=@Status,Notes=@Notes,EditedDate=GETDATE(),EditedBy=@EditedBy,Name=@Name WHERE ID=@ID;
            IF @@ROWCOUNT > 0 BEGIN
                SELECT @ID;
            END
            ELSE BEGIN
                INSERT INTO Schedule (SchedDate,LocationID,ScheduleLineID,DateBlockID,Status,Notes,EnteredDate,EnteredBy,EditedDate,EditedBy,Name) VALUES(@SchedDate,@LocationID,@ScheduleLineID,@DateBlockID,@Status,@Notes,GETDATE(),@EditedBy,GETDATE(),@EditedBy,@Name);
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
                    .AddWithValue("@SchedDate", Me.ScheduleDate)
                    .AddWithValue("@LocationID", Me.LocationID)
                    .AddWithValue("@ScheduleLineID", Me.ScheduleLineID)
                    .AddWithValue("@DateBlockID", Me.DateBlockID)
                    .AddWithValue("@Status", Me.Status)
                    .AddWithValue("@Notes", Me.Notes)
                    .AddWithValue("@Name", Me.Name)
                End With
                ' ExecuteScalar returns the value of whichever SELECT ran, so _id becomes the old
                ' key or the new one, and a later Save takes the Update path.
                _id = mCommand.ExecuteScalar
                ' If ExecuteScalar throws, Commit is skipped and disposing the transaction rolls
                ' the batch back, leaving _id unchanged.
                mTrans.Commit()
            End Using
        End Using
    End Sub

End Class
