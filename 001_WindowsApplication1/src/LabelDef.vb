''' <summary>
''' Holds four rectangles, Label1, Label2, Log1 and Log2, each as top, left, bottom and right
''' values, and exposes each value as a read-write property over a private field. The constructor
''' takes all sixteen values in that fixed order, rectangle by rectangle, so swapped arguments
''' compile silently and give wrong edges. Int16 and Short are the same 16-bit type, so the mixed
''' spellings change nothing and every value must fit from -32768 to 32767. No property checks its
''' input, so nothing enforces that top is above bottom or left is before right.
''' </summary>
Public Class LabelDef
    Private intLabel1Top As Int16
    Private intLabel1Left As Int16
    Private intLabel1Bottom As Int16
    Private intLabel1Right As Int16
    Private intLabel2Top As Short
    Private intLabel2Left As Short
    Private intLabel2Bottom As Short
    Private intLabel2Right As Short
    Private intLog1Top As Int16
    Private intLog1Left As Int16
    Private intLog1Bottom As Int16
    Private intLog1Right As Int16
    Private intLog2Top As Short
    Private intLog2Left As Short
    Private intLog2Bottom As Short
    Private intLog2Right As Short

    Public Sub New(Label1Top As Int16, Label1Left As Int16, Label1Bottom As Int16, Label1Right As Int16, _
                   Label2Top As Short, Label2Left As Short, Label2Bottom As Short, Label2Right As Short, _
                   Log1Top As Int16, Log1Left As Int16, Log1Bottom As Int16, Log1Right As Int16, _
                   Log2Top As Short, Log2Left As Short, Log2Bottom As Short, Log2Right As Short)
        intLabel1Top = Label1Top
        intLabel1Left = Label1Left
        intLabel1Bottom = Label1Bottom
        intLabel1Right = Label1Right
        intLabel2Top = Label2Top
        intLabel2Left = Label2Left
        intLabel2Bottom = Label2Bottom
        intLabel2Right = Label2Right
        intLog1Top = Log1Top
        intLog1Left = Log1Left
        intLog1Bottom = Log1Bottom
        intLog1Right = Log1Right
        intLog2Top = Log2Top
        intLog2Left = Log2Left
        intLog2Bottom = Log2Bottom
        intLog2Right = Log2Right
    End Sub
    Public Property Label1Top As Int16
        Get
            Return intLabel1Top
        End Get
        Set(Value As Int16)
            intLabel1Top = Value
        End Set
    End Property

    Public Property Label1Left As Int16
        Get
            Return intLabel1Left
        End Get
        Set(Value As Int16)
            intLabel1Left = Value
        End Set
    End Property

    Public Property Label1Bottom As Int16
        Get
            Return intLabel1Bottom
        End Get
        Set(Value As Int16)
            intLabel1Bottom = Value
        End Set
    End Property

    Public Property Label1Right As Int16
        Get
            Return intLabel1Right
        End Get
        Set(Value As Int16)
            intLabel1Right = Value
        End Set
    End Property

    Public Property Label2Top As Short
        Get
            Return intLabel2Top
        End Get
        Set(ByVal Value As Short)
            intLabel2Top = Value
        End Set
    End Property

    Public Property Label2Left As Short
        Get
            Return intLabel2Left
        End Get
        Set(ByVal Value As Short)
            intLabel2Left = Value
        End Set
    End Property

    Public Property Label2Bottom As Short
        Get
            Return intLabel2Bottom
        End Get
        Set(ByVal Value As Short)
            intLabel2Bottom = Value
        End Set
    End Property

    Public Property Label2Right As Short
        Get
            Return intLabel2Right
        End Get
        Set(ByVal Value As Short)
            intLabel2Right = Value
        End Set
    End Property

    Public Property Log1Top As Int16
        Get
            Return intLog1Top
        End Get
        Set(Value As Int16)
            intLog1Top = Value
        End Set
    End Property

    Public Property Log1Left As Int16
        Get
            Return intLog1Left
        End Get
        Set(Value As Int16)
            intLog1Left = Value
        End Set
    End Property

    Public Property Log1Bottom As Int16
        Get
            Return intLog1Bottom
        End Get
        Set(Value As Int16)
            intLog1Bottom = Value
        End Set
    End Property

    Public Property Log1Right As Int16
        Get
            Return intLog1Right
        End Get
        Set(Value As Int16)
            intLog1Right = Value
        End Set
    End Property

    Public Property Log2Top As Short
        Get
            Return intLog2Top
        End Get
        Set(ByVal Value As Short)
            intLog2Top = Value
        End Set
    End Property

    Public Property Log2Left As Short
        Get
            Return intLog2Left
        End Get
        Set(ByVal Value As Short)
            intLog2Left = Value
        End Set
    End Property

    Public Property Log2Bottom As Short
        Get
            Return intLog2Bottom
        End Get
        Set(ByVal Value As Short)
            intLog2Bottom = Value
        End Set
    End Property

    Public Property Log2Right As Short
        Get
            Return intLog2Right
        End Get
        Set(ByVal Value As Short)
            intLog2Right = Value
        End Set
    End Property
End Class
