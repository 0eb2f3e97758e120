''' <summary>
''' Holds one string under CS, four header strings and a flag for the waste factor calculation. The
''' strings can be set together through the five-argument constructor or SetValues, or one at a time
''' through their properties. The flag starts True.
''' </summary>
Public Class SetupClass
    ''' <summary>
    ''' All five strings start as empty strings, so a parameterless instance returns "" rather than
    ''' Nothing until something is assigned.
    ''' </summary>
    Private mHeader1 As String = ""
    Private mHeader2 As String = ""
    Private mHeader3 As String = ""
    Private mHeader4 As String = ""
    Private mCS As String = ""
    ''' <summary>
    ''' Neither constructor nor SetValues touches this flag, so only its own setter changes it from
    ''' True.
    ''' </summary>
    Private mUseNewWasteFactorCalculation As Boolean = True

    ''' <summary>
    ''' Arguments are stored as given, so passing Nothing replaces the empty-string default with
    ''' Nothing.
    ''' </summary>
    Sub New(ByVal CS As String, ByVal Header1 As String, ByVal Header2 As String, ByVal Header3 As String, ByVal Header4 As String)
        mHeader1 = Header1
        mHeader2 = Header2
        mHeader3 = Header3
        mHeader4 = Header4

        mCS = CS

    End Sub

    ''' <summary>
    ''' Leaves every field at its declared default; fill it afterwards with SetValues or the
    ''' setters.
    ''' </summary>
    Sub New()

    End Sub

    ''' <summary>
    ''' Repeats the five-argument constructor's assignments, so an existing instance can be reloaded
    ''' in place while the flag keeps its value.
    ''' </summary>
    Public Sub SetValues(ByVal CS As String, ByVal Header1 As String, ByVal Header2 As String, ByVal Header3 As String, ByVal Header4 As String)
        mHeader1 = Header1
        mHeader2 = Header2
        mHeader3 = Header3
        mHeader4 = Header4

        mCS = CS

    End Sub

    Public Property CS() As String
        Get
            Return mCS
        End Get
        Set(ByVal value As String)
            mCS = value
        End Set
    End Property

    Public Property Header1() As String
        Get
            Return mHeader1
        End Get
        Set(ByVal value As String)
            mHeader1 = value
        End Set
    End Property
    Public Property Header2() As String
        Get
            Return mHeader2
        End Get
        Set(ByVal value As String)
            mHeader2 = value
        End Set
    End Property
    Public Property Header3() As String
        Get
            Return mHeader3
        End Get
        Set(ByVal value As String)
            mHeader3 = value
        End Set
    End Property
    Public Property Header4() As String
        Get
            Return mHeader4
        End Get
        Set(ByVal value As String)
            mHeader4 = value
        End Set
    End Property

    Public Property UseNewWasteFactorCalculation() As Boolean
        Get
            Return mUseNewWasteFactorCalculation
        End Get
        Set(ByVal value As Boolean)
            mUseNewWasteFactorCalculation = value
        End Set
    End Property
End Class
