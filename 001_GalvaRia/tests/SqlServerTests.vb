Imports System.Configuration
Imports System.Data.SqlClient

''' <summary>
''' Round trips of the program's SQL through System.Data.SqlClient to the SQL Server stand-in
''' (stubs/SqlServer/start.sh must be running), on the connection string GalvaRia's settings read.
''' </summary>
Public Class SqlServerTests

    ' GalvaRia's My.Settings.CS entry of this assembly's app.config. Mono's settings provider reads
    ' only the entry assembly's config, and a test run has none, so the entry is read directly.
    Private Shared ReadOnly CS As String = ConfigurationManager.ConnectionStrings("GalvaRia.My.MySettings.CS").ConnectionString

    ' The upsert batch of ComponentType._Save (003_AlvaVia/src/ComponentType.vb).
    Private Const UpsertSql As String = "
            UPDATE ComponentType SET Name=@Name,Description=@Description,EditedDate=GETDATE(),EditedBy=@EditedBy WHERE ID=@ID;
            IF @@ROWCOUNT > 0 BEGIN
                SELECT @ID;
            END
            ELSE BEGIN
                INSERT INTO ComponentType (Name,Description,EnteredDate,EnteredBy,EditedDate,EditedBy) VALUES(@Name,@Description,GETDATE(),@EditedBy,GETDATE(),@EditedBy);
                SELECT @@IDENTITY;
            END"

    Private Shared Function Upsert(cn As SqlConnection, id As Integer, name As String) As Integer
        Using tx As SqlTransaction = cn.BeginTransaction
            Dim cmd As New SqlCommand(UpsertSql, cn, tx)
            cmd.Parameters.AddWithValue("@EditedBy", "tester")
            cmd.Parameters.AddWithValue("@ID", id)
            cmd.Parameters.AddWithValue("@Name", name)
            cmd.Parameters.AddWithValue("@Description", "upsert")
            Dim newId As Integer = cmd.ExecuteScalar()
            tx.Commit()
            Return newId
        End Using
    End Function

    Private Shared Function Scalar(cn As SqlConnection, sql As String, ParamArray values() As Object) As Object
        Dim cmd As New SqlCommand(sql, cn)
        For i As Integer = 0 To values.Length - 1 Step 2
            cmd.Parameters.AddWithValue(values(i), values(i + 1))
        Next
        Return cmd.ExecuteScalar()
    End Function

    <Fact>
    Public Sub UpsertBatchInsertsThenUpdates()
        Dim name As String = "CT " & Guid.NewGuid().ToString("N")
        Using cn As New SqlConnection(CS)
            cn.Open()
            Dim id As Integer = Upsert(cn, 0, name)
            Assert.True(id > 0)
            Assert.Equal(id, Upsert(cn, id, name & " renamed"))
            Assert.Equal(name & " renamed", Scalar(cn, "SELECT Name FROM ComponentType WHERE ID=@ID", "ID", id))
            Assert.Equal(0, Scalar(cn, "SELECT ISNULL(COUNT(ID),0) FROM ComponentType WHERE Name=@Name AND ID<>@ID", "Name", name & " RENAMED", "ID", id))
        End Using
    End Sub

    <Fact>
    Public Sub TransactionNotCommittedRollsBack()
        Dim name As String = "Rollback " & Guid.NewGuid().ToString("N")
        Using cn As New SqlConnection(CS)
            cn.Open()
            Using tx As SqlTransaction = cn.BeginTransaction
                Dim cmd As New SqlCommand("INSERT INTO UOM (Name,Description,EnteredDate,EnteredBy,EditedDate,EditedBy) VALUES(@Name,'',GETDATE(),'t',GETDATE(),'t')", cn, tx)
                cmd.Parameters.AddWithValue("Name", name)
                Assert.Equal(1, cmd.ExecuteNonQuery())
            End Using
            Assert.Equal(0, Scalar(cn, "SELECT ISNULL(COUNT(ID),0) FROM UOM WHERE Name=@Name", "Name", name))
        End Using
    End Sub

    <Fact>
    Public Sub SignInQueryFindsSeededAdminWithServerDateAndTypes()
        Using cn As New SqlConnection(CS)
            cn.Open()
            ' User.Login's query: parameter names differ in case from the SQL text.
            Dim cmd As New SqlCommand("SELECT * FROM [Users] WHERE [UserName] = @UserName AND [Password] = @Password AND ISNULL(InActive,0)=0", cn)
            cmd.Parameters.AddWithValue("username", "admin")
            cmd.Parameters.AddWithValue("password", "c9FMeXwpHxM6DzWEaB76tw==")
            Using dr As SqlDataReader = cmd.ExecuteReader()
                Assert.True(dr.Read())
                Assert.Equal("Admin", dr("UserType"))
                Assert.IsType(Of Integer)(dr("ID"))
                Assert.IsType(Of Boolean)(dr("InActive"))
                Assert.IsType(Of DateTime)(dr("EnteredDate"))
            End Using
            Dim now As Date = CDate(Scalar(cn, "SELECT GETDATE() AS CurrentDate FROM Company"))
            Assert.InRange(now, Date.Now.AddMinutes(-1), Date.Now.AddMinutes(1))
        End Using
    End Sub

    <Fact>
    Public Sub DateColumnMatchesBetweenDateParameters()
        ' A schedule saved with a time of day is found by the load sheet's date range on that day.
        Using cn As New SqlConnection(CS)
            cn.Open()
            Dim day As New Date(2031, 5, 14, 15, 30, 0)
            Dim cmd As New SqlCommand("INSERT INTO Schedule (SchedDate,LocationID,ScheduleLineID,DateBlockID,Status,Notes,EnteredDate,EnteredBy,EditedDate,EditedBy,Name) VALUES(@SchedDate,@LocationID,0,0,'Open','',GETDATE(),'t',GETDATE(),'t',NULL);SELECT @@IDENTITY;", cn)
            cmd.Parameters.AddWithValue("@SchedDate", day)
            cmd.Parameters.AddWithValue("@LocationID", 987654)
            Dim id As Long = cmd.ExecuteScalar()
            Dim find As New SqlCommand("SELECT SchedDate FROM Schedule WHERE Schedule.SchedDate BETWEEN @SD AND @ED AND (@LocationID=0 OR (Schedule.LocationID=@LocationID))", cn)
            find.Parameters.Add(New SqlParameter("@SD", SqlDbType.Date)).Value = day.Date
            find.Parameters.Add(New SqlParameter("@ED", SqlDbType.Date)).Value = day.Date
            find.Parameters.Add(New SqlParameter("@LocationID", SqlDbType.BigInt)).Value = 987654
            Assert.Equal(day.Date, find.ExecuteScalar())
            Scalar(cn, "DELETE FROM Schedule WHERE ID=@ID", "ID", id)
        End Using
    End Sub

    <Fact>
    Public Sub VarbinaryComesBackWhole()
        Dim doc(300000) As Byte
        Dim rnd As New Random(7)
        rnd.NextBytes(doc)
        Using cn As New SqlConnection(CS)
            cn.Open()
            Dim cmd As New SqlCommand("INSERT INTO MasterKit (Name,Description,Notes,KitTypeID,InActive,DocName,DocSize,DocType,DocData) VALUES('Doc kit','','',0,0,'kit.pdf',@DocSize,'.pdf',@DocData);SELECT NEWID = @@IDENTITY", cn)
            cmd.Parameters.AddWithValue("DocSize", doc.Length)
            cmd.Parameters.AddWithValue("DocData", doc)
            Dim id As Integer = CInt(cmd.ExecuteScalar())
            Dim back As Byte() = Scalar(cn, "SELECT MasterKit.DocData FROM MasterKit WHERE ID=@ID", "ID", id)
            Assert.Equal(doc, back)
        End Using
    End Sub

    <Fact>
    Public Sub ErrorReachesCallerAsSqlException()
        Using cn As New SqlConnection(CS)
            cn.Open()
            Dim ex = Assert.Throws(Of SqlException)(Sub() Scalar(cn, "SELECT Name FROM NoSuchTable WHERE ID=@ID", "ID", 1))
            Assert.Contains("NoSuchTable", ex.Message)
            ' the connection stays usable
            Assert.Equal(1, Scalar(cn, "SELECT COUNT(ID) FROM Company"))
        End Using
    End Sub

End Class
