' Holds the clock's display options and loads them when an instance is constructed, from a
' Settings.xml file in the folder given by Utils.GetPath for the running assembly. The constructor
' calls TryDeserialize, which has XmlSerializer build a second instance from the file and then
' copies that instance's backing fields into this one. When the file is absent or cannot be read,
' fixed defaults are used instead. Each setter raises Change only after its comparison finds a new
' value, while loading writes backing fields directly.
Imports System.IO
Imports System.Xml.Serialization
Imports AClock.CTheme

''' <summary>
''' XmlRoot makes the root element Settings instead of the class name.
''' </summary>
<Serializable(), XmlRoot("Settings")> _
Public Class CMySettings
    Public Event Change(ByVal sender As Object, ByVal e As EventArgs)

    ''' <summary>
    ''' True while Settings.xml is read: the object that the reader makes keeps the defaults and
    ''' does not read the file again.
    ''' </summary>
    Private Shared Reading As Boolean

    ''' <summary>
    ''' Deserialize calls this type's parameterless constructor, which calls back into this method.
    ''' The Reading flag makes that nested call skip the file and fill in defaults. The serializer
    ''' then overwrites them through the public setters with whatever the XML contains, so an
    ''' element missing from the file keeps its default.
    ''' </summary>
    Private Sub TryDeserialize()
        Dim value As CMySettings
        Dim xml As XmlSerializer = New XmlSerializer(GetType(CMySettings))
        Dim p As String = Utils.GetPath(Reflection.Assembly.GetExecutingAssembly.Location)

        ' While Reading is set, this test fails, which stops the constructor recursion.
        If Directory.Exists(p) AndAlso Not Reading Then
            p += "Settings.xml"

            If File.Exists(p) Then
                ' Any open or parse failure leaves value as Nothing, so the defaults branch below
                ' runs.
                Try
                    Reading = True
                    Using f As FileStream = File.OpenRead(p)
                        value = xml.Deserialize(f)
                    End Using
                Catch ex As Exception
                    'Do nothing
                Finally
                    ' Clearing the flag in Finally means a failed read cannot stop later instances
                    ' from loading the file.
                    Reading = False
                End Try
            End If
        End If

        If value IsNot Nothing Then
            With value
                ' Writing backing fields rather than properties means no Change is raised during
                ' construction.
                _Location = .Location
                _Theme = .Theme
                _Opacity = .Opacity
                _TransparentForMouse = .TransparentForMouse
                _OnTop = .OnTop
                _Look = .Look
                _Tick = .Tick
                _SimpleArrows = .SimpleArrows
                _UseSecondArrow = .UseSecondArrow
                _UserText = .UserText.Trim
            End With
        Else
            'Defaults
            With Screen.PrimaryScreen.Bounds
                ' Places the clock near the top right of the primary screen. For example, a width
                ' of 1920 gives 1920 * 0.9 - 22 = 1706, so the point is (1706, 22).
                _Location = New Point(CInt(.Width * 0.9 - 22), 22)
            End With

            ' The top of the Byte range.
            _Opacity = Byte.MaxValue
            _TransparentForMouse = False
            _OnTop = False
            ' The name of the first value that [Enum].GetValues returns for EStyle, which orders
            ' values by their underlying number.
            _Theme = CType([Enum].GetValues(GetType(EStyle)).GetValue(0), EStyle).ToString
            _Look = True
            _Tick = True
            _SimpleArrows = False
            _UseSecondArrow = True
            _UserText = String.Empty
        End If
    End Sub

    Public Sub New()
        TryDeserialize()
    End Sub

    Public Property UserText() As String
        Get
            Return _UserText.Trim
        End Get
        Set(ByVal value As String)
            ' The stored value is compared with the raw value, but the trimmed value is stored.
            If _UserText <> value Then
                _UserText = value.Trim
                RaiseEvent Change(Me, EventArgs.Empty)
            End If
        End Set
    End Property
    Private _UserText As String
    Public Property UseSecondArrow() As Boolean
        Get
            Return _UseSecondArrow
        End Get
        Set(ByVal value As Boolean)
            If _UseSecondArrow <> value Then
                _UseSecondArrow = value
                RaiseEvent Change(Me, EventArgs.Empty)
            End If
        End Set
    End Property
    Private _UseSecondArrow As Boolean
    Public Property SimpleArrows() As Boolean
        Get
            Return _SimpleArrows
        End Get
        Set(ByVal value As Boolean)
            If _SimpleArrows <> value Then
                _SimpleArrows = value
                RaiseEvent Change(Me, EventArgs.Empty)
            End If
        End Set
    End Property
    Private _SimpleArrows As Boolean
    Public Property Tick() As Boolean
        Get
            Return _Tick
        End Get
        Set(ByVal value As Boolean)
            If _Tick <> value Then
                _Tick = value
                RaiseEvent Change(Me, EventArgs.Empty)
            End If
        End Set
    End Property
    Private _Tick As Boolean
    Public Property Location() As Point
        Get
            Return _Location
        End Get
        Set(ByVal value As Point)
            ' Point inequality compares both X and Y.
            If _Location <> value Then
                _Location = value
                RaiseEvent Change(Me, EventArgs.Empty)
            End If
        End Set
    End Property
    Private _Location As Point
    Public Property Theme() As String
        Get
            ' Read as trimmed upper case. This also covers a default that was stored as the enum
            ' name's original casing.
            Return _Theme.Trim.ToUpper
        End Get
        Set(ByVal val As String)
            ' Comparing in upper case means that setting " dark " while "DARK" is stored changes
            ' nothing and raises no event.
            If _Theme <> val.Trim.ToUpper Then
                _Theme = val.Trim.ToUpper
                RaiseEvent Change(Me, EventArgs.Empty)
            End If
        End Set
    End Property
    Private _Theme As String
    Public Property Opacity() As Byte
        Get
            Return _Opacity
        End Get
        Set(ByVal val As Byte)
            ' Any Byte is accepted, so no range check is needed.
            If _Opacity <> val Then
                _Opacity = val
                RaiseEvent Change(Me, EventArgs.Empty)
            End If
        End Set
    End Property
    Private _Opacity As Byte
    Public Property TransparentForMouse() As Boolean
        Get
            Return _TransparentForMouse
        End Get
        Set(ByVal val As Boolean)
            If _TransparentForMouse <> val Then
                _TransparentForMouse = val
                RaiseEvent Change(Me, EventArgs.Empty)
            End If
        End Set
    End Property
    Private _TransparentForMouse As Boolean
    Public Property OnTop() As Boolean
        Get
            Return _OnTop
        End Get
        Set(ByVal val As Boolean)
            If _OnTop <> val Then
                _OnTop = val
                RaiseEvent Change(Me, EventArgs.Empty)
            End If
        End Set
    End Property
    Private _OnTop As Boolean
    Public Property Look() As Boolean
        Get
            Return _Look
        End Get
        Set(ByVal val As Boolean)
            If _Look <> val Then
                _Look = val
                RaiseEvent Change(Me, EventArgs.Empty)
            End If
        End Set
    End Property
    Private _Look As Boolean
End Class
