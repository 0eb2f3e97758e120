' Maps one RawMaterial row, holding a name, a grade, three dimensions and a unit of measure, to an
' object that loads and saves itself over parameterized SQL. A zero id marks an unsaved item. Save
' sends it to Create, which inserts with no log, and sends a nonzero id to Update, which snapshots
' the stored row before saving so each field's old and new value can be logged. NameOK and the
' shared Delete are separate checks that callers run before saving or removing.
Imports System.Data.SqlClient
Imports System.Xml.Linq

Public Class RawMaterial
    Public ReadOnly Property id As Integer
    Public ReadOnly Property enteredDate As Date
    Public ReadOnly Property enteredBy As String
    Public ReadOnly Property editedDate As Date
    Public ReadOnly Property editedBy As String

    Public Property Name As String = ""
    Public Property Description As String = ""
    Public Property Grade As String = ""
    Public Property Length As Double = 0
    Public Property Width As Double = 0
    Public Property Thickness As Double = 0
    Public Property UOM As String = ""
    Public Property InActive As Boolean = False

    ''' <summary>
    ''' Refuses, returning False, when ID is 0 or when any Component row still uses this material.
    ''' Example: two components with RawMaterialID 9 make Delete(9) return False. Otherwise it
    ''' deletes the material and its RawMaterialVendorLink rows in one batch and returns True.
    ''' </summary>
    Public Shared Function Delete(ID As Integer) As Boolean
        Dim result As Boolean

        If ID Then
            Dim sqlDelete As String = "DELETE FROM RawMaterial WHERE ID=@ID;DELETE FROM RawMaterialVendorLink WHERE RawMaterialID=@ID;"
            Dim sqlTrackingCount As String = "SELECT ISNULL(COUNT(ID),0) FROM Component WHERE RawMaterialID=@ID"

            Using cn As New SqlConnection(MDI.DBConnectionString)
                cn.Open()
                Dim cmd As New SqlCommand(sqlTrackingCount, cn)
                cmd.Parameters.AddWithValue("ID", ID)
                Dim InvoiceCount As Long = GetValue(cmd.ExecuteScalar)
                If InvoiceCount > 0 Then
                    result = False
                Else
                    cmd = New SqlCommand(sqlDelete, cn)
                    cmd.Parameters.AddWithValue("ID", ID)
                    cmd.ExecuteNonQuery()
                    result = True
                End If
            End Using
        End If

        Return result
    End Function

    ''' <summary>
    ''' Counts other rows with the same Name, excluding this object's own ID; any count above 0
    ''' makes it False. A new object has _id 0, so every stored row with that name counts against
    ''' it.
    ''' </summary>
    Public Function NameOK() As Boolean
        Dim result As Boolean = True
        Dim SQL As String

        SQL = "SELECT ISNULL(COUNT(ID),0) FROM RawMaterial WHERE Name=@Name AND ID<>@ID"

        Using cn As New SqlConnection(MDI.DBConnectionString)
            cn.Open()
            Dim cmd As New SqlCommand(SQL, cn)

            With cmd.Parameters
                .AddWithValue("@ID", _id)
                .AddWithValue("@Name", Name)
            End With

            Dim count As Double = GetValue(cmd.ExecuteScalar)
            If count > 0 Then
                result = False
            End If

        End Using

        Return result
    End Function

    ''' <summary>
    ''' Sets the entered and edited fields to the current user and local time. The saved row gets
    ''' server time from GETDATE() instead.
    ''' </summary>
    Public Sub New()
        Dim CurrentUser As String = MDI.CURRENTUSER
        Dim TimeStamp As Date = Now
        _enteredBy = CurrentUser
        _enteredDate = TimeStamp
        _editedBy = CurrentUser
        _editedDate = TimeStamp
    End Sub

    ''' <summary>
    ''' Loads by ID and throws ArgumentOutOfRangeException when no row matches.
    ''' </summary>
    Public Sub New(ID As Integer)
        Dim sqlLoad As String = New XCData("
            SELECT RawMaterial.*
            FROM RawMaterial
            WHERE ID=@ID
            ").Value

        Using cn As New SqlConnection(MDI.DBConnectionString)
            cn.Open()
            Dim cmd As New SqlCommand(sqlLoad, cn)
            cmd.Parameters.AddWithValue("@ID", ID)
            Dim dr As SqlDataReader = cmd.ExecuteReader
            If dr.Read Then
                Call _Load(dr)
            Else
                Throw New ArgumentOutOfRangeException("RawMaterial", "Cannot find specified Item.")
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Resetting _id to 0 makes _Save insert a new row even if this object was loaded from an
    ''' existing one, giving a copy with a fresh ID.
    ''' </summary>
    Public Sub Create(createdBy As String)
        _id = 0
        _Save(createdBy)
    End Sub

    Public Sub Save(modifiedBy As String)
        If _id = 0 Then
            Create(modifiedBy)
        Else
            Call Update(modifiedBy)
        End If

    End Sub

    ''' <summary>
    ''' Order matters: reading the old row after _Save would log identical values. A vanished row
    ''' throws here, before saving.
    ''' </summary>
    Public Sub Update(modifiedBy As String)
        Dim old As New RawMaterial(_id)

        Call _Save(modifiedBy)

        Call _LogChangesFrom(old, modifiedBy)
    End Sub

    ''' <summary>
    ''' Each Object column is converted implicitly to the property's type, so Length, Width and
    ''' Thickness must be numeric and no column may be NULL.
    ''' </summary>
    Private Sub _Load(dReader As SqlDataReader)
        _id = dReader.Item("ID")
        Name = dReader.Item("Name")
        Description = dReader.Item("Description")
        Grade = dReader.Item("Grade")
        Length = dReader.Item("Length")
        Width = dReader.Item("Width")
        Thickness = dReader.Item("Thickness")
        UOM = dReader.Item("UOM")
        InActive = dReader.Item("InActive")
        _enteredBy = dReader.Item("EnteredBy")
        _enteredDate = dReader.Item("EnteredDate")
        _editedBy = dReader.Item("EditedBy")
        _editedDate = dReader.Item("EditedDate")
    End Sub

    ''' <summary>
    ''' Numbers and the flag are compared as text. CStr formats Doubles with the current culture, so
    ''' 2.5 becomes "2.5" or "2,5" depending on the locale.
    ''' </summary>
    Private Sub _LogChangesFrom(old As RawMaterial, modifiedBy As String)

        Using log As New EditLogger(Me, modifiedBy)
            With log
                .LogIfChanged("Name", old.Name, Name)
                .LogIfChanged("Description", old.Description, Description)
                .LogIfChanged("Grade", old.Grade, Grade)
                .LogIfChanged("Length", CStr(old.Length), CStr(Length))
                .LogIfChanged("Width", CStr(old.Width), CStr(Width))
                .LogIfChanged("Thickness", CStr(old.Thickness), CStr(Thickness))
                .LogIfChanged("UOM", old.UOM, UOM)
                .LogIfChanged("InActive", CStr(old.InActive), CStr(InActive))

            End With
        End Using
    End Sub

    Private Sub _Save(modifiedBy As String)
        Dim sqlSave As String = New XCData("
            UPDATE RawMaterial SET Name=@Name,Description=@Description,Grade=@Grade,Length=@Length,Width=@Width,Thickness=@Thickness,UOM=@UOM,InActive=@InActive,EditedDate=GETDATE(),EditedBy=@EditedBy WHERE ID=@ID;
            IF @@ROWCOUNT > 0 BEGIN
                SELECT @ID;
            END
            ELSE BEGIN
                INSERT INTO RawMaterial (Name,Description,Grade,Length,Width,Thickness,UOM,InActive,EnteredDate,EnteredBy,EditedDate,EditedBy) VALUES(@Name,@Description,@Grade,@Length,@Width,@Thickness,@UOM,@InActive,GETDATE(),@EditedBy,GETDATE(),@EditedBy);
                SELECT @@IDENTITY;
            END
            ").Value

        Using cn As New SqlConnection(MDI.DBConnectionString)
            cn.Open()
            Using tran = cn.BeginTransaction
                Dim cmd As New SqlCommand(sqlSave, cn, tran)
                With cmd.Parameters
                    .AddWithValue("@EditedBy", modifiedBy)
                    .AddWithValue("@ID", _id)
                    .AddWithValue("@Name", Name)
                    .AddWithValue("@Description", Description)
                    .AddWithValue("@Grade", Grade)
                    .AddWithValue("@Length", Length)
                    .AddWithValue("@Width", Width)
                    .AddWithValue("@Thickness", Thickness)
                    .AddWithValue("@UOM", UOM)
                    .AddWithValue("@InActive", InActive)
                End With
                _id = cmd.ExecuteScalar
                tran.Commit()
            End Using
        End Using

    End Sub

End Class
