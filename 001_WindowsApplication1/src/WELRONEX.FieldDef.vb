''' <summary>
''' Holds the settings of one field as plain values: two identifiers, a pattern identifier, a type
''' and data string, a font name and size, colour names, style flags, alignment, four edge
''' coordinates, rotation, order and two rounding amounts. The constructor fills every value at
''' once, and each property then reads or replaces one value with no checks, so an object can be
''' changed freely after it is built. AsString flattens most of these values into line-separated
''' text. SystemColor converts a colour name into a System.Drawing.Color without reading any of the
''' stored values.
''' </summary>
Public Class FieldDef

    Private intCurrentID As Integer
    Private intID As Integer
    Private intPatternID As Integer
    Private strType As String
    Private strData As String
    Private strFontName As String
    Private intFontSize As Int16
    ''' <summary>
    ''' Colours are kept as names rather than Color values; SystemColor converts the names it lists
    ''' and yields Color.Empty for any other.
    ''' </summary>
    Private strFontColor As String
    Private strBackColor As String
    Private blnFontBold As Boolean
    Private blnFontItalic As Boolean
    Private blnFontUnderline As Boolean
    Private strAlign As String
    ''' <summary>
    ''' Position, rotation, order and rounding are Int16, so each holds only -32768 to 32767.
    ''' </summary>
    Private intTop As Int16
    Private intLeft As Int16
    Private intBottom As Int16
    Private intRight As Int16
    Private intRotate As Int16
    Private intOrder As Int16
    Private intRoundX As Int16
    Private intRoundY As Int16

    ''' <summary>
    ''' Every value is taken by position, so callers must pass all twenty-one arguments in this
    ''' exact order; the compiler cannot catch swapped neighbours of the same type, such as Top,
    ''' Left, Bottom and Right.
    ''' </summary>
    Public Sub New( _
        ByVal CurrentID As Int32, _
        ByVal ID As Int32, _
        ByVal PatternID As Int32, _
        ByVal Type As String, _
        ByVal Data As String, _
        ByVal FontName As String, _
        ByVal FontSize As Int16, _
        ByVal FontColor As String, _
        ByVal BackColor As String, _
        ByVal FontBold As Boolean, _
        ByVal FontItalic As Boolean, _
        ByVal FontUnderline As Boolean, _
        ByVal Align As String, _
        ByVal Top As Int16, _
        ByVal Left As Int16, _
        ByVal Bottom As Int16, _
        ByVal Right As Int16, _
        ByVal Rotate As Int16, _
        ByVal Order As Int16, _
        ByVal RoundX As Int16, _
        ByVal RoundY As Int16 _
    )

        MyBase.new()

        ' Each argument is copied straight into its field with no validation, so string arguments
        ' are stored exactly as given, including Nothing.
        Me.intCurrentID = CurrentID
        Me.intID = ID
        Me.intPatternID = PatternID
        Me.strType = Type
        Me.strData = Data
        Me.strFontName = FontName
        Me.intFontSize = FontSize
        Me.strFontColor = FontColor
        Me.strBackColor = BackColor
        Me.blnFontBold = FontBold
        Me.blnFontItalic = FontItalic
        Me.blnFontUnderline = FontUnderline
        Me.strAlign = Align
        Me.intTop = Top
        Me.intLeft = Left
        Me.intBottom = Bottom
        Me.intRight = Right
        Me.intRotate = Rotate
        Me.intOrder = Order
        Me.intRoundX = RoundX
        Me.intRoundY = RoundY

    End Sub
    ''' <summary>
    ''' Builds text of nineteen values in field order, one per line, each joined to the next by CR
    ''' LF (Chr(13) &amp; Chr(10)); RoundX and RoundY are not part of this text.
    ''' </summary>
    Public Property AsString() As String
        Get
            Dim retval As String

            ' The & operator turns numbers into their digits, Booleans into True or False, and a
            ' Nothing string into empty text, so an unset value still keeps its own line. For
            ' example CurrentID 3, ID 7 and PatternID 2 start the text as 3, CR LF, 7, CR LF, 2,
            ' CR LF.
            retval = Me.intCurrentID & Chr(13) & Chr(10)
            retval = retval & Me.intID & Chr(13) & Chr(10)
            retval = retval & Me.intPatternID & Chr(13) & Chr(10)
            retval = retval & Me.strType & Chr(13) & Chr(10)
            ' Data goes in unchanged, so any CR LF inside it adds extra lines to the output and
            ' shifts every later value down.
            retval = retval & Me.strData & Chr(13) & Chr(10)
            retval = retval & Me.strFontName & Chr(13) & Chr(10)
            retval = retval & Me.intFontSize & Chr(13) & Chr(10)
            retval = retval & Me.strFontColor & Chr(13) & Chr(10)
            retval = retval & Me.strBackColor & Chr(13) & Chr(10)
            retval = retval & Me.blnFontBold & Chr(13) & Chr(10)
            retval = retval & Me.blnFontItalic & Chr(13) & Chr(10)
            retval = retval & Me.blnFontUnderline & Chr(13) & Chr(10)
            retval = retval & Me.strAlign & Chr(13) & Chr(10)
            retval = retval & Me.intTop & Chr(13) & Chr(10)
            retval = retval & Me.intLeft & Chr(13) & Chr(10)
            retval = retval & Me.intBottom & Chr(13) & Chr(10)
            retval = retval & Me.intRight & Chr(13) & Chr(10)
            retval = retval & Me.intRotate & Chr(13) & Chr(10)
            ' Order closes the text without a trailing break, so splitting on CR LF gives exactly
            ' nineteen parts when no string value itself contains CR LF.
            retval = retval & Me.intOrder

            Return retval

        End Get

        Set(ByVal Value As String)

        End Set
    End Property

    ''' <summary>
    ''' Each property from here to RoundY gets or sets only its own field directly, with no checks
    ''' and no other state touched.
    ''' </summary>
    Public Property CurrentID() As Int32
        Get
            Return intCurrentID

        End Get

        Set(ByVal Value As Int32)
            intCurrentID = Value

        End Set
    End Property
    Public Property ID() As Int32
        Get
            Return intID

        End Get

        Set(ByVal Value As Int32)
            intID = Value

        End Set
    End Property

    Public Property PatternID() As Int32
        Get
            Return Me.intPatternID

        End Get

        Set(ByVal Value As Int32)
            Me.intPatternID = Value

        End Set
    End Property
    Public Property Type() As String
        Get
            Return Me.strType

        End Get

        Set(ByVal Value As String)
            Me.strType = Value

        End Set
    End Property

    Public Property Data() As String
        Get
            Return Me.strData

        End Get

        Set(ByVal Value As String)
            Me.strData = Value

        End Set
    End Property
    Public Property FontName() As String
        Get
            Return Me.strFontName

        End Get

        Set(ByVal Value As String)
            Me.strFontName = Value

        End Set
    End Property

    Public Property FontSize() As Int16
        Get
            Return Me.intFontSize

        End Get

        Set(ByVal Value As Int16)
            Me.intFontSize = Value

        End Set
    End Property

    Public Property FontColor() As String
        Get
            Return Me.strFontColor

        End Get

        Set(ByVal Value As String)
            Me.strFontColor = Value

        End Set
    End Property

    Public Property BackColor() As String
        Get
            Return Me.strBackColor

        End Get

        Set(ByVal Value As String)
            Me.strBackColor = Value

        End Set
    End Property
    Public Property FontBold() As Boolean
        Get
            Return Me.blnFontBold

        End Get

        Set(ByVal Value As Boolean)
            Me.blnFontBold = Value

        End Set
    End Property

    Public Property FontItalic() As Boolean
        Get
            Return Me.blnFontItalic

        End Get

        Set(ByVal Value As Boolean)
            Me.blnFontItalic = Value

        End Set
    End Property

    Public Property FontUnderline() As Boolean
        Get
            Return Me.blnFontUnderline

        End Get

        Set(ByVal Value As Boolean)
            Me.blnFontUnderline = Value

        End Set
    End Property
    Public Property Align() As String
        Get
            Return Me.strAlign

        End Get

        Set(ByVal Value As String)

            Me.strAlign = Value

        End Set

    End Property

    ''' <summary>
    ''' Top, Left, Bottom and Right are stored independently; nothing keeps Top above Bottom or Left
    ''' before Right.
    ''' </summary>
    Public Property Top() As Int16
        Get
            Return Me.intTop

        End Get

        Set(ByVal Value As Int16)
            Me.intTop = Value

        End Set

    End Property

    Public Property Left() As Int16
        Get
            Return Me.intLeft

        End Get

        Set(ByVal Value As Int16)

            Me.intLeft = Value

        End Set

    End Property

    Public Property Bottom() As Int16
        Get
            Return Me.intBottom

        End Get

        Set(ByVal Value As Int16)
            Me.intBottom = Value

        End Set

    End Property

    Public Property Right() As Int16
        Get
            Return Me.intRight

        End Get

        Set(ByVal Value As Int16)
            Me.intRight = Value

        End Set

    End Property

    ''' <summary>
    ''' Rotate takes any Int16, and its value is neither wrapped nor limited here.
    ''' </summary>
    Public Property Rotate() As Int16
        Get
            Return Me.intRotate

        End Get

        Set(ByVal Value As Int16)
            Me.intRotate = Value

        End Set

    End Property
    Public Property Order() As Int16
        Get
            Return Me.intOrder

        End Get

        Set(ByVal Value As Int16)
            Me.intOrder = Value

        End Set

    End Property
    Public Property RoundX() As Int16
        Get
            Return Me.intRoundX

        End Get

        Set(ByVal Value As Int16)
            Me.intRoundX = Value

        End Set

    End Property
    Public Property RoundY() As Int16
        Get
            Return Me.intRoundY

        End Get

        Set(ByVal Value As Int16)
            Me.intRoundY = Value

        End Set

    End Property


    ''' <summary>
    ''' Maps a colour name to a System.Drawing.Color without reading any stored value; the name is
    ''' passed as the property's argument, as in SystemColor("Red").
    ''' </summary>
    Public Property SystemColor(ByVal strColor As String) As System.Drawing.Color
        Get
            ' Names match only as spelled here, including the space in Dark Gray and Light Gray.
            ' Any other text, including Nothing, falls through the Select, and the getter then
            ' returns the default Color structure, which is Color.Empty.
            Select Case strColor
                Case "Pink"
                    Return System.Drawing.Color.Pink
                Case "Red"
                    Return System.Drawing.Color.Red
                Case "Orange"
                    Return System.Drawing.Color.Orange
                Case "Yellow"
                    Return System.Drawing.Color.Yellow
                Case "Purple"
                    Return System.Drawing.Color.Purple
                Case "Brown"
                    Return System.Drawing.Color.Brown
                Case "Blue"
                    Return System.Drawing.Color.Blue
                Case "Cyan"
                    Return System.Drawing.Color.Cyan
                Case "Black"
                    Return System.Drawing.Color.Black
                Case "Gray"
                    Return System.Drawing.Color.Gray
                Case "Silver"
                    Return System.Drawing.Color.Silver
                Case "White"
                    Return System.Drawing.Color.White
                Case "Green"
                    Return System.Drawing.Color.Green
                Case "Lime"
                    Return System.Drawing.Color.Lime
                Case "Dark Gray"
                    ' Alpha 255 makes this opaque; with red, green and blue all at 64, it is
                    ' darker than the named Gray, which has 128 in each channel.
                    Return System.Drawing.Color.FromArgb(255, 64, 64, 64)
                Case "Light Gray"
                    ' Equal channels of 224 give an opaque light gray that lies between Silver,
                    ' with 192 in each channel, and White, with 255 in each.
                    Return System.Drawing.Color.FromArgb(255, 224, 224, 224)

            End Select

        End Get

        Set(ByVal Value As System.Drawing.Color)

        End Set
    End Property

End Class
