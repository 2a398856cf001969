' Holds the settings of a serializable clock skin: base and hat bitmaps with a hat offset, three
' hand arrows, a date text and a user text, visibility flags, author details and a preview bitmap.
' The nested Arrow and CText types raise their own Change from their property setters. The theme
' listens to the five instances it owns through WithEvents handlers and re-raises its single
' Change, so one subscription on the theme hears edits made anywhere in the skin. Most setters
' notify only on a real change of value, but the bitmap, font and SimpleDisabled setters notify on
' every assignment, and constructors write fields directly and raise nothing.
Imports System.Drawing

<Serializable()> _
    Public Class Theme


    '================================ BASE, HAT
    Private _Base As Bitmap = Nothing
    ''' <summary>
    ''' The setter does no comparison, so assigning the same bitmap again still raises Change. The
    ''' theme keeps the reference it is given.
    ''' </summary>
    Public Property Base() As Bitmap
        Get
            Return _Base
        End Get
        Set(ByVal value As Bitmap)
            _Base = value
            RaiseEvent Change(Me, EventArgs.Empty)
        End Set
    End Property

    Private _Hat As Bitmap = Nothing
    ''' <summary>
    ''' The hat offsets have no range check and start at 0.
    ''' </summary>
    Private _HatOffsetX As Single = 0
    Private _HatOffsetY As Single = 0
    Public Property Hat() As Bitmap
        Get
            Return _Hat
        End Get
        Set(ByVal value As Bitmap)
            _Hat = value
            RaiseEvent Change(Me, EventArgs.Empty)
        End Set
    End Property
    Public Property HatOffsetX() As Single
        Get
            Return _HatOffsetX
        End Get
        Set(ByVal value As Single)
            ' Writing the current value is silent. A NaN never equals itself, so assigning NaN
            ' raises Change on every write.
            If _HatOffsetX <> value Then
                _HatOffsetX = value
                RaiseEvent Change(Me, EventArgs.Empty)
            End If
        End Set
    End Property
    Public Property HatOffsetY() As Single
        Get
            Return _HatOffsetY
        End Get
        Set(ByVal value As Single)
            If _HatOffsetY <> value Then
                _HatOffsetY = value
                RaiseEvent Change(Me, EventArgs.Empty)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Each hand gets its own defaults. The second hand is DarkRed with length 95, width 2, X and Y
    ''' offsets 0 and OffsetZ -20. The minute and hour hands follow the same pattern with 85/3/-15
    ''' and 67/4/-12. WithEvents lets the handlers below forward their Change.
    ''' </summary>
    Private WithEvents _Second As New Arrow(Color.DarkRed, 95, 2, 0, 0, -20, False)
    Private WithEvents _Minute As New Arrow(Color.FromArgb(64, 64, 64), 85, 3, 0, 0, -15, False)
    Private WithEvents _Hour As New Arrow(Color.FromArgb(64, 64, 64), 67, 4, 0, 0, -12, False)
    ''' <summary>
    ''' The date text is placed at 50,0 in a 20 by 16 box with format "dd". The user text below sits
    ''' at 0,35 in a 50 by 16 box with an empty format. Each theme creates its own Font instances
    ''' for them.
    ''' </summary>
    Private WithEvents _Date As New CText(50, 0, 20, 16, New Font("Calibri", 10), "dd", StringAlignment.Center, Color.FromArgb(64, 64, 64))

    Private WithEvents _Text As New CText(0, 35, 50, 16, New Font("Calibri", 10), "", StringAlignment.Center, Color.FromArgb(64, 64, 64))

    ''' <summary>
    ''' The parts are exposed read-only, so callers edit the existing instance rather than swapping
    ''' it. This keeps the WithEvents forwarding attached to the object being edited.
    ''' </summary>
    Public ReadOnly Property Second() As Arrow
        Get
            Return _Second
        End Get
    End Property

    Public ReadOnly Property Minute() As Arrow
        Get
            Return _Minute
        End Get
    End Property

    Public ReadOnly Property Hour() As Arrow
        Get
            Return _Hour
        End Get
    End Property

    Public ReadOnly Property Text() As CText
        Get
            Return _Text
        End Get
    End Property

    Public ReadOnly Property [Date]() As CText
        Get
            Return _Date
        End Get
    End Property

    ''' <summary>
    ''' The visibility flags all start as True and notify only when the value actually flips.
    ''' </summary>
    Private _UseBase As Boolean = True
    Public Property UseBase() As Boolean
        Get
            Return _UseBase
        End Get
        Set(ByVal value As Boolean)
            If _UseBase <> value Then
                _UseBase = value
                RaiseEvent Change(Me, EventArgs.Empty)
            End If
        End Set
    End Property

    Private _UseUserText As Boolean = True
    Public Property UseUserText() As Boolean
        Get
            Return _UseUserText
        End Get
        Set(ByVal value As Boolean)
            If _UseUserText <> value Then
                _UseUserText = value
                RaiseEvent Change(Me, EventArgs.Empty)
            End If
        End Set
    End Property

    Private _UseDate As Boolean = True
    Public Property UseDate() As Boolean
        Get
            Return _UseDate
        End Get
        Set(ByVal value As Boolean)
            If _UseDate <> value Then
                _UseDate = value
                RaiseEvent Change(Me, EventArgs.Empty)
            End If
        End Set
    End Property

    Private _UseHour As Boolean = True
    Public Property UseHour() As Boolean
        Get
            Return _UseHour
        End Get
        Set(ByVal value As Boolean)
            If _UseHour <> value Then
                _UseHour = value
                RaiseEvent Change(Me, EventArgs.Empty)
            End If
        End Set
    End Property

    Private _UseMinute As Boolean = True
    Public Property UseMinute() As Boolean
        Get
            Return _UseMinute
        End Get
        Set(ByVal value As Boolean)
            If _UseMinute <> value Then
                _UseMinute = value
                RaiseEvent Change(Me, EventArgs.Empty)
            End If
        End Set
    End Property

    Private _UseSecond As Boolean = True
    Public Property UseSecond() As Boolean
        Get
            Return _UseSecond
        End Get
        Set(ByVal value As Boolean)
            If _UseSecond <> value Then
                _UseSecond = value
                RaiseEvent Change(Me, EventArgs.Empty)
            End If
        End Set
    End Property

    Private _UseHat As Boolean = True
    Public Property UseHat() As Boolean
        Get
            Return _UseHat
        End Get
        Set(ByVal value As Boolean)
            If _UseHat <> value Then
                _UseHat = value
                RaiseEvent Change(Me, EventArgs.Empty)
            End If
        End Set
    End Property

#Region "Informazioni Autori"
    ''' <summary>
    ''' These auto-properties raise no Change, so editing author details does not signal listeners.
    ''' They start as empty strings.
    ''' </summary>
    Public Property AuthorName() As String = ""
    Public Property AuthorEmail() As String = ""
    Public Property AuthorSite() As String = ""
    Public Property AuthorMore() As String = ""
    Public Property AuthorSkinName() As String = ""

#End Region


    ''' <summary>
    ''' The preview bitmap is also an auto-property with no Change notification.
    ''' </summary>
    Public Property ThemeView() As Bitmap = Nothing


    ''' <summary>
    ''' OptionalField lets a stream saved without this field still deserialize. Formatters skip
    ''' initializers, so in that case the field ends up False rather than the True set here.
    ''' </summary>
    <System.Runtime.Serialization.OptionalField()> _
    Private _HourDependsOnMinute As Boolean = True
    Public Property HourDependsOnMinute() As Boolean
        Get
            Return _HourDependsOnMinute
        End Get
        Set(ByVal value As Boolean)
            If _HourDependsOnMinute <> value Then
                _HourDependsOnMinute = value
                RaiseEvent Change(Me, EventArgs.Empty)
            End If
        End Set
    End Property

#Region "Custom Event"
    ''' <summary>
    ''' This is the only notification for the whole skin. It always carries the theme as sender,
    ''' even when an arrow or text raised it, so listeners cannot tell which part changed.
    ''' Its listeners are not saved with the theme.
    ''' </summary>
    <NonSerialized()> Public Event Change(ByVal sender As Object, ByVal e As System.EventArgs)


    ''' <summary>
    ''' Each forwarding handler discards the part's sender and args and raises the theme's own
    ''' Change in their place.
    ''' </summary>
    Private Sub _Minute_Change(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Minute.Change
        RaiseEvent Change(Me, EventArgs.Empty)
    End Sub

    Private Sub _Second_Change(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Second.Change
        RaiseEvent Change(Me, EventArgs.Empty)
    End Sub

    Private Sub _Hour_Change(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Hour.Change
        RaiseEvent Change(Me, EventArgs.Empty)
    End Sub

    Private Sub _Date_Change(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Date.Change
        RaiseEvent Change(Me, EventArgs.Empty)
    End Sub

    Private Sub _Text_Change(ByVal sender As Object, ByVal e As System.EventArgs) Handles _Text.Change
        RaiseEvent Change(Me, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' This lets outside code force a notification, which is the only way to signal edits to
    ''' members that raise nothing themselves, such as the author fields or ThemeView.
    ''' </summary>
    Public Sub RaiseEventChange()
        RaiseEvent Change(Me, EventArgs.Empty)
    End Sub
#End Region

    <Serializable()> _
        Public Class Arrow

        ''' <summary>
        ''' Arguments go straight into the fields, so building an arrow raises no Change, and the
        ''' field initializers (black, 95, 2) are overwritten. The Integer length, width and offsets
        ''' widen to Single.
        ''' </summary>
        Public Sub New(ByVal Color As Color, ByVal Lenght As Integer, ByVal Width As Integer, ByVal OffsetX As Integer, ByVal OffsetY As Integer, ByVal OffsetZ As Integer, ByVal SimpleDisabled As Boolean)
            _Color = Color
            _Lenght = Lenght
            _Width = Width
            _OffsetX = OffsetX
            _OffsetY = OffsetY
            _OffsetZ = OffsetZ
            _SimpleDisabled = SimpleDisabled
        End Sub

        ''' <summary>
        ''' Raised by the setters with the arrow as sender. The owning theme turns it into its own
        ''' Change.
        ''' </summary>
        Public Event Change(ByVal sender As Object, ByVal e As System.EventArgs)

        Private _Color As Drawing.Color = Color.Black
        Public Property Color() As Drawing.Color
            Get
                Return _Color
            End Get
            Set(ByVal value As Drawing.Color)
                ' Color equality also compares names, so a known color such as DarkRed and a
                ' FromArgb color with the same ARGB count as different and still raise Change.
                If _Color <> value Then
                    _Color = value
                    RaiseEvent Change(Me, EventArgs.Empty)
                End If
            End Set
        End Property

        Private _Lenght As Single = 95
        Public Property Lenght() As Single
            Get
                Return _Lenght
            End Get
            Set(ByVal value As Single)
                ' The same equality guard as the other Single setters applies: an identical value
                ' is silent, and NaN always notifies.
                If _Lenght <> value Then
                    _Lenght = value
                    RaiseEvent Change(Me, EventArgs.Empty)
                End If
            End Set
        End Property


        Private _Width As Single = 2
        Public Property Width() As Single
            Get
                Return _Width
            End Get
            Set(ByVal value As Single)
                If _Width <> value Then
                    _Width = value
                    RaiseEvent Change(Me, EventArgs.Empty)
                End If
            End Set
        End Property

        Private _OffsetX As Single = 0
        Public Property OffsetX() As Single
            Get
                Return _OffsetX
            End Get
            Set(ByVal value As Single)
                If _OffsetX <> value Then
                    _OffsetX = value
                    RaiseEvent Change(Me, EventArgs.Empty)
                End If
            End Set
        End Property

        Private _OffsetY As Single = 0
        Public Property OffsetY() As Single
            Get
                Return _OffsetY
            End Get
            Set(ByVal value As Single)
                If _OffsetY <> value Then
                    _OffsetY = value
                    RaiseEvent Change(Me, EventArgs.Empty)
                End If
            End Set
        End Property

        Private _OffsetZ As Single = 0
        Public Property OffsetZ() As Single
            Get
                Return _OffsetZ
            End Get
            Set(ByVal value As Single)
                If _OffsetZ <> value Then
                    _OffsetZ = value
                    RaiseEvent Change(Me, EventArgs.Empty)
                End If
            End Set
        End Property

        Private _Image As Bitmap = Nothing
        Public Property Image() As Bitmap
            Get
                Return _Image
            End Get
            Set(ByVal value As Bitmap)
                ' The Image setter has no comparison, so every assignment notifies, including
                ' reassigning Nothing.
                _Image = value
                RaiseEvent Change(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>
        ''' Older streams without this field deserialize with False, which matches the initializer
        ''' here.
        ''' </summary>
        <System.Runtime.Serialization.OptionalField()> _
        Private _SimpleDisabled As Boolean = False
        Public Property SimpleDisabled() As Boolean
            Get
                Return _SimpleDisabled
            End Get
            Set(ByVal value As Boolean)
                ' Unlike the other Arrow setters, this one notifies even when the flag is
                ' unchanged.
                _SimpleDisabled = value
                RaiseEvent Change(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    <Serializable()> _
        Public Class CText

        ''' <summary>
        ''' Fields are set directly, so construction raises no Change. Every value, including Color,
        ''' comes from the caller.
        ''' </summary>
        Public Sub New(ByVal OffsetX As Single, ByVal OffsetY As Single, ByVal Width As Single, ByVal Height As Single, ByVal Font As Font, ByVal Format As String, ByVal Align As StringAlignment, ByVal Color As Color)
            _OffsetX = OffsetX
            _OffsetY = OffsetY
            _Width = Width
            _Height = Height
            _Font = Font
            _Format = Format
            _Align = Align
            _Color = Color

        End Sub


        ''' <summary>
        ''' Raised by the setters with the text block as sender, and forwarded by the owning theme.
        ''' </summary>
        Public Event Change(ByVal sender As Object, ByVal e As System.EventArgs)


        Private _OffsetX As Single = 0
        Public Property OffsetX() As Single
            Get
                Return _OffsetX
            End Get
            Set(ByVal value As Single)
                ' Equal values are ignored. NaN offsets and sizes notify on every write because
                ' NaN never compares equal.
                If _OffsetX <> value Then
                    _OffsetX = value
                    RaiseEvent Change(Me, EventArgs.Empty)
                End If
            End Set
        End Property

        Private _OffsetY As Single = 0
        Public Property OffsetY() As Single
            Get
                Return _OffsetY
            End Get
            Set(ByVal value As Single)
                If _OffsetY <> value Then
                    _OffsetY = value
                    RaiseEvent Change(Me, EventArgs.Empty)
                End If
            End Set
        End Property

        Private _Width As Single = 0
        Public Property Width() As Single
            Get
                Return _Width
            End Get
            Set(ByVal value As Single)
                If _Width <> value Then
                    _Width = value
                    RaiseEvent Change(Me, EventArgs.Empty)
                End If
            End Set
        End Property

        Private _Height As Single = 0
        Public Property Height() As Single
            Get
                Return _Height
            End Get
            Set(ByVal value As Single)
                If _Height <> value Then
                    _Height = value
                    RaiseEvent Change(Me, EventArgs.Empty)
                End If
            End Set
        End Property

        Private _Font As Font = Nothing
        Public Property Font() As Font
            Get
                Return _Font
            End Get
            Set(ByVal value As Font)
                ' Every assignment notifies, and the text block keeps the Font reference it is
                ' handed.
                _Font = value
                RaiseEvent Change(Me, EventArgs.Empty)
            End Set
        End Property

        Private _Format As String = ""
        Public Property Format() As String
            Get
                Return _Format
            End Get
            Set(ByVal value As String)
                ' VB string comparison treats Nothing as equal to an empty string. Setting Nothing
                ' while the format is "" therefore changes nothing and raises nothing.
                If _Format <> value Then
                    _Format = value
                    RaiseEvent Change(Me, EventArgs.Empty)
                End If
            End Set
        End Property

        Private _Align As StringAlignment = StringAlignment.Near
        Public Property Align() As StringAlignment
            Get
                Return _Align
            End Get
            Set(ByVal value As StringAlignment)
                ' StringAlignment values compare as plain enum numbers, so only a different member
                ' notifies.
                If _Align <> value Then
                    _Align = value
                    RaiseEvent Change(Me, EventArgs.Empty)
                End If
            End Set
        End Property

        ''' <summary>
        ''' This field has no initializer, but the only constructor always assigns it.
        ''' </summary>
        Private _Color As Color
        Public Property Color() As Color
            Get
                Return _Color
            End Get
            Set(ByVal value As Color)
                ' As with the Arrow color, a known color and an equal-ARGB FromArgb color are
                ' unequal here, so swapping one for the other notifies.
                If _Color <> value Then
                    _Color = value
                    RaiseEvent Change(Me, EventArgs.Empty)
                End If
            End Set
        End Property
    End Class

End Class
