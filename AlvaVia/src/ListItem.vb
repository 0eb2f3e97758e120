''' <summary>
''' Holds one item: an identifier, a name and a description, plus optional pricing, shipping,
''' grouping and ordering values. Each constructor fills a different subset of fields and leaves the
''' rest at their declared defaults of zero, False or an empty string. ID and Name have no
''' initializer, so after the parameterless constructor they stay Nothing until they are set. The
''' properties read and write the fields directly, with no checks or derived values. ToString gives
''' the display text by combining the name and the description.
''' </summary>
Public Class ListItem
    Private mID As String
    Private mName As String
    ''' <summary>
    ''' Filled from the Price argument or, in the seventeen-argument constructor, from ListPrice;
    ''' both names end up in this one field.
    ''' </summary>
    Private mPrice As Double = 0
    Private mBasePrice As Double = 0
    ''' <summary>
    ''' Six adjustment values stored as given; nothing in this class combines them with BasePrice.
    ''' </summary>
    Private mPriceAdj1 As Double = 0
    Private mPriceAdj2 As Double = 0
    Private mPriceAdj3 As Double = 0
    Private mPriceAdj4 As Double = 0
    Private mPriceAdj5 As Double = 0
    Private mPriceAdj6 As Double = 0
    ''' <summary>
    ''' Supplied by the caller rather than computed, so it can disagree with BasePrice and the
    ''' adjustments.
    ''' </summary>
    Private mNetPrice As Double = 0
    Private mDesc As String = ""
    Private mCubes As Double = 0
    Private mWeight As Double = 0
    Private mSeats As Double = 0
    Private mRunTime As Long = 0
    Private mIsGroup As Boolean = False
    Private mGroupID As Long = 0
    ''' <summary>
    ''' Exposed as IsFinishedGood rather than under a matching property name.
    ''' </summary>
    Private mFinishedGood As Boolean = False
    Private mUOMID As Long = 0
    ''' <summary>
    ''' Stays zero unless one of the two constructors that take OrderMultiplier sets it.
    ''' </summary>
    Private mOrderMultiplier As Double = 0
    ''' <summary>
    ''' Notes and VendorPartNumber start as empty strings, not Nothing, so callers that never set
    ''' them still read an empty string.
    ''' </summary>
    Private mNotes As String = ""
    Private mVendorPartNumber As String = ""

    ''' <summary>
    ''' Minimal form; every other field keeps its default.
    ''' </summary>
    Public Sub New(ByVal ID As String, ByVal Name As String)
        mID = ID
        mName = Name
    End Sub

    Public Sub New(ByVal ID As String, ByVal Name As String, ByVal Desc As String)
        mID = ID
        mName = Name
        mDesc = Desc
    End Sub

    ''' <summary>
    ''' Weight comes before Cubes here, but after Cubes in the seventeen- and eight-argument forms,
    ''' so the argument order must be checked when calling.
    ''' </summary>
    Public Sub New(ByVal ID As String, ByVal Name As String, ByVal Desc As String, ByVal Price As Double, ByVal Weight As Double, ByVal Cubes As Double, ByVal FinishedGood As Boolean, ByVal UOMID As Long, ByVal OrderMultiplier As Double)
        mID = ID
        mName = Name
        mDesc = Desc
        mPrice = Price
        mWeight = Weight
        mCubes = Cubes
        mFinishedGood = FinishedGood
        mUOMID = UOMID
        mOrderMultiplier = OrderMultiplier
    End Sub

    ''' <summary>
    ''' Same as the previous form, with VendorPartNumber added.
    ''' </summary>
    Public Sub New(ByVal ID As String, ByVal Name As String, ByVal Desc As String, ByVal Price As Double, ByVal Weight As Double, ByVal Cubes As Double, ByVal FinishedGood As Boolean, ByVal UOMID As Long, ByVal OrderMultiplier As Double, ByVal VendorPartNumber As String)
        mID = ID
        mName = Name
        mDesc = Desc
        mPrice = Price
        mWeight = Weight
        mCubes = Cubes
        mFinishedGood = FinishedGood
        mUOMID = UOMID
        mOrderMultiplier = OrderMultiplier
        mVendorPartNumber = VendorPartNumber
    End Sub

    ''' <summary>
    ''' The only constructor that fills BasePrice, the six adjustments, NetPrice, IsGroup and
    ''' GroupID; its ListPrice argument is stored as Price.
    ''' </summary>
    Public Sub New(ByVal ID As String, ByVal Name As String, ByVal Desc As String, ByVal ListPrice As Double, ByVal BasePrice As Double, ByVal PriceAdj1 As Double, ByVal PriceAdj2 As Double, ByVal PriceAdj3 As Double, ByVal PriceAdj4 As Double, ByVal PriceAdj5 As Double, ByVal PriceAdj6 As Double, ByVal NetPrice As Double, ByVal Cubes As Double, ByVal Weight As Double, ByVal Seats As Double, ByVal IsGroup As Boolean, ByVal GroupID As Long)
        mID = ID
        mName = Name
        mDesc = Desc
        mPrice = ListPrice
        mBasePrice = BasePrice
        mPriceAdj1 = PriceAdj1
        mPriceAdj2 = PriceAdj2
        mPriceAdj3 = PriceAdj3
        mPriceAdj4 = PriceAdj4
        mPriceAdj5 = PriceAdj5
        mPriceAdj6 = PriceAdj6
        mNetPrice = NetPrice
        mCubes = Cubes
        mWeight = Weight
        mSeats = Seats
        mIsGroup = IsGroup
        mGroupID = GroupID
    End Sub

    ''' <summary>
    ''' Sets Seats and RunTime along with the price and measures; FinishedGood, UOMID and
    ''' OrderMultiplier keep their defaults.
    ''' </summary>
    Public Sub New(ByVal ID As String, ByVal Name As String, ByVal Desc As String, ByVal Price As Double, ByVal Cubes As Double, ByVal Weight As Double, ByVal Seats As Double, ByVal RunTime As Long)
        mID = ID
        mName = Name
        mDesc = Desc
        mPrice = Price
        mCubes = Cubes
        mWeight = Weight
        mSeats = Seats
        mRunTime = RunTime
    End Sub

    ''' <summary>
    ''' The only constructor that fills Notes.
    ''' </summary>
    Public Sub New(ByVal ID As String, ByVal Name As String, ByVal Desc As String, ByVal Price As Double, ByVal Notes As String)
        mID = ID
        mName = Name
        mDesc = Desc
        mPrice = Price
        mNotes = Notes
    End Sub

    ''' <summary>
    ''' Takes RunTime without any price, so Price stays zero.
    ''' </summary>
    Public Sub New(ByVal ID As String, ByVal Name As String, ByVal Desc As String, ByVal RunTime As Long)
        mID = ID
        mName = Name
        mDesc = Desc
        mRunTime = RunTime
    End Sub

    ''' <summary>
    ''' Leaves ID and Name as Nothing, so ToString returns Nothing until Name is set.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Property ID() As String
        Get
            Return mID
        End Get
        Set(ByVal Value As String)
            mID = Value
        End Set
    End Property

    Public Property Name() As String
        Get
            Return mName
        End Get
        Set(ByVal Value As String)
            mName = Value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return mDesc
        End Get
        Set(ByVal Value As String)
            mDesc = Value
        End Set
    End Property

    Public Property VendorPartNumber() As String
        Get
            Return mVendorPartNumber
        End Get
        Set(ByVal Value As String)
            mVendorPartNumber = Value
        End Set
    End Property


    Public Property Notes() As String
        Get
            Return mNotes
        End Get
        Set(ByVal Value As String)
            mNotes = Value
        End Set
    End Property

    ''' <summary>
    ''' Holds the list price; values are stored without rounding or validation.
    ''' </summary>
    Public Property Price() As Double
        Get
            Return mPrice
        End Get
        Set(ByVal Value As Double)
            mPrice = Value
        End Set
    End Property

    Public Property BasePrice() As Double
        Get
            Return mBasePrice
        End Get
        Set(ByVal Value As Double)
            mBasePrice = Value
        End Set
    End Property

    Public Property PriceAdj1() As Double
        Get
            Return mPriceAdj1
        End Get
        Set(ByVal Value As Double)
            mPriceAdj1 = Value
        End Set
    End Property

    Public Property PriceAdj2() As Double
        Get
            Return mPriceAdj2
        End Get
        Set(ByVal Value As Double)
            mPriceAdj2 = Value
        End Set
    End Property

    Public Property PriceAdj3() As Double
        Get
            Return mPriceAdj3
        End Get
        Set(ByVal Value As Double)
            mPriceAdj3 = Value
        End Set
    End Property

    Public Property PriceAdj4() As Double
        Get
            Return mPriceAdj4
        End Get
        Set(ByVal Value As Double)
            mPriceAdj4 = Value
        End Set
    End Property

    Public Property PriceAdj5() As Double
        Get
            Return mPriceAdj5
        End Get
        Set(ByVal Value As Double)
            mPriceAdj5 = Value
        End Set
    End Property

    Public Property PriceAdj6() As Double
        Get
            Return mPriceAdj6
        End Get
        Set(ByVal Value As Double)
            mPriceAdj6 = Value
        End Set
    End Property

    ''' <summary>
    ''' Not recalculated when Price, BasePrice or the adjustments change.
    ''' </summary>
    Public Property NetPrice() As Double
        Get
            Return mNetPrice
        End Get
        Set(ByVal Value As Double)
            mNetPrice = Value
        End Set
    End Property

    Public Property Cubes() As Double
        Get
            Return mCubes
        End Get
        Set(ByVal Value As Double)
            mCubes = Value
        End Set
    End Property

    Public Property Weight() As Double
        Get
            Return mWeight
        End Get
        Set(ByVal Value As Double)
            mWeight = Value
        End Set
    End Property

    Public Property Seats() As Double
        Get
            Return mSeats
        End Get
        Set(ByVal Value As Double)
            mSeats = Value
        End Set
    End Property

    Public Property RunTime() As Long
        Get
            Return mRunTime
        End Get
        Set(ByVal Value As Long)
            mRunTime = Value
        End Set
    End Property

    Public Property IsGroup() As Boolean
        Get
            Return mIsGroup
        End Get
        Set(ByVal Value As Boolean)
            mIsGroup = Value
        End Set
    End Property

    Public Property GroupID() As Long
        Get
            Return mGroupID
        End Get
        Set(ByVal Value As Long)
            mGroupID = Value
        End Set
    End Property

    Public Property UOMID() As Long
        Get
            Return mUOMID
        End Get
        Set(ByVal Value As Long)
            mUOMID = Value
        End Set
    End Property

    Public Property OrderMultiplier() As Double
        Get
            Return mOrderMultiplier
        End Get
        Set(ByVal Value As Double)
            mOrderMultiplier = Value
        End Set
    End Property

    ''' <summary>
    ''' Named IsFinishedGood, though the constructors take a parameter called FinishedGood.
    ''' </summary>
    Public Property IsFinishedGood() As Boolean
        Get
            Return mFinishedGood
        End Get
        Set(ByVal Value As Boolean)
            mFinishedGood = Value
        End Set
    End Property

    ''' <summary>
    ''' With an empty description only the name is returned; otherwise two spaces and the
    ''' description in parentheses follow, so "Chair" with "Oak" gives "Chair  (Oak)". In Visual
    ''' Basic a Nothing description also compares equal to "", so it too yields only the name.
    ''' </summary>
    Public Overrides Function ToString() As String

        If mDesc = "" Then
            Return mName
        Else
            Return mName & "  (" & mDesc & ")"
        End If

    End Function

    ''' <summary>
    ''' Appends spaces one at a time until the string reaches length l, so "ab" with 4 gives "ab  ";
    ''' a string of length l or longer comes back unchanged.
    ''' </summary>
    Private Function PadRight(ByVal s As String, ByVal l As Long) As String
        While s.Length < l
            s = s & " "
        End While
        Return s
    End Function

End Class
