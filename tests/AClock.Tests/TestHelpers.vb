Imports System.IO
Imports System.IO.Compression
Imports System.Runtime.Serialization.Formatters.Binary
Imports ACLock

''' <summary>
''' The programs read AClock.cfg and Themes\ beside Application.ExecutablePath: here, the
''' runner's folder. Each test starts without them and with no default forms left open.
''' </summary>
Public MustInherit Class ClockTestBase
    Implements IDisposable

    Protected ReadOnly Folder As String = Path.GetDirectoryName(Application.ExecutablePath)

    Protected Sub New()
        File.Delete(Path.Combine(Folder, "AClock.cfg"))
        If Directory.Exists(Path.Combine(Folder, "Themes")) Then Directory.Delete(Path.Combine(Folder, "Themes"), True)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        AClock.My.MyProject.Forms.DialogCaption = Nothing
        AClock.My.MyProject.Forms.DialogTransparent = Nothing
        AClock.My.MyProject.Forms.DialogAbout = Nothing
        AClock.My.MyProject.Forms.FormClock = Nothing
    End Sub

    ''' <summary>The clock as the program starts it: its default instance, shown.</summary>
    Protected Function StartClock() As AClock.FormClock
        Dim Clock As AClock.FormClock = AClock.My.MyProject.Forms.FormClock
        Clock.Show()
        Return Clock
    End Function

    ''' <summary>Ends the clock so that the next StartClock is a new start.</summary>
    Protected Sub RestartClock()
        AClock.My.MyProject.Forms.FormClock = Nothing
    End Sub

    ''' <summary>Writes a theme into Themes\ as the clock reads it.</summary>
    Protected Sub WriteTheme(ByVal Skin As Theme, ByVal Name As String)
        Directory.CreateDirectory(Path.Combine(Folder, "Themes"))
        Using ds As New DeflateStream(File.Create(Path.Combine(Folder, "Themes", Name)), CompressionMode.Compress)
            Call New BinaryFormatter().Serialize(ds, Skin)
        End Using
    End Sub

    ''' <summary>A theme of a white 200 px face with only the given hand, black and 90 long.</summary>
    Protected Function OneHandTheme(ByVal Hand As String) As Theme
        Dim Skin As New Theme
        Dim Face As New Bitmap(200, 200)
        Using g As Graphics = Graphics.FromImage(Face)
            g.Clear(Color.White)
        End Using
        Skin.Base = Face
        Skin.UseUserText = False
        Skin.UseDate = False
        Skin.UseHat = False
        Skin.UseHour = (Hand = "Hour")
        Skin.UseMinute = (Hand = "Minute")
        Skin.UseSecond = (Hand = "Second")
        For Each Arrow As Theme.Arrow In New Theme.Arrow() {Skin.Hour, Skin.Minute, Skin.Second}
            Arrow.Color = Color.Black
            Arrow.Lenght = 90
            Arrow.Width = 5
            Arrow.OffsetZ = 0
        Next
        Return Skin
    End Function

    ''' <summary>Lets the clock's timer draw its next frame, as the running program does.</summary>
    Protected Sub WaitForFrame(ByVal Clock As AClock.FormClock)
        Dim Frame As Image = Clock.BackgroundImage
        Dim Until As Date = Now.AddSeconds(3)
        While Clock.BackgroundImage Is Frame AndAlso Now < Until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    Protected Shared Function IsDark(ByVal Frame As Image, ByVal X As Double, ByVal Y As Double) As Boolean
        Return CType(Frame, Bitmap).GetPixel(CInt(X), CInt(Y)).GetBrightness() < 0.5
    End Function

    ''' <summary>Whether the point Radius from the centre at Angle degrees (clockwise from 12) is dark.</summary>
    Protected Shared Function IsDarkAt(ByVal Frame As Image, ByVal Angle As Double, ByVal Radius As Double) As Boolean
        Dim a As Double = (Angle + 0.1) * Math.PI / 180
        Return IsDark(Frame, Frame.Width / 2 + Radius * Math.Sin(a), Frame.Height / 2 - Radius * Math.Cos(a))
    End Function

    Protected Shared Function CountDark(ByVal Frame As Image) As Integer
        Return CountPixels(Frame, Function(c) c.GetBrightness() < 0.5)
    End Function
End Class

''' <summary>A serializable object that is not a theme; it notes when a reader makes it.</summary>
<Serializable()>
Public Class NotATheme
    Public Shared Made As Boolean

    <Runtime.Serialization.OnDeserialized()>
    Private Sub Deserialized(ByVal Context As Runtime.Serialization.StreamingContext)
        Made = True
    End Sub

    ''' <summary>Writes one as a theme file is written: BinaryFormatter inside a DeflateStream.</summary>
    Public Shared Sub WriteTo(ByVal FileName As String)
        Made = False
        Using ds As New DeflateStream(File.Create(FileName), CompressionMode.Compress)
            Call New BinaryFormatter().Serialize(ds, New NotATheme)
        End Using
    End Sub
End Class

Public Module Pixels
    ''' <summary>How many pixels of every other row and column match.</summary>
    Public Function CountPixels(ByVal Frame As Image, ByVal Matches As Func(Of Color, Boolean)) As Integer
        Dim n As Integer = 0
        For x As Integer = 0 To Frame.Width - 1 Step 2
            For y As Integer = 0 To Frame.Height - 1 Step 2
                If Matches(CType(Frame, Bitmap).GetPixel(x, y)) Then n += 1
            Next
        Next
        Return n
    End Function
End Module

''' <summary>
''' Answers the editor's modal windows (file dialogs, message boxes) as a user would: each one
''' that opens is accepted with its default button, and the messages are kept.
''' </summary>
Public Class ModalAnswers
    Public ReadOnly Texts As New List(Of String)
    Private WithEvents Watch As New Timer With {.Interval = 50, .Enabled = True}
    Private ReadOnly Seen As New List(Of Form)

    ''' <summary>
    ''' A window is answered from the tick after the one that first sees it: a tick can come
    ''' while ShowDialog is still showing it, before its modal loop runs.
    ''' </summary>
    Private Sub Watch_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Watch.Tick
        Seen.RemoveAll(Function(f) Not f.Visible)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal AndAlso f.Visible AndAlso Not Seen.Contains(f) Then
                Seen.Add(f)
            ElseIf f.Modal AndAlso f.Visible Then
                ' Mono's message box paints its message itself and keeps it in msgbox_text.
                Dim Message As Reflection.FieldInfo = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
                If Message IsNot Nothing Then Texts.Add(f.Text & ": " & CStr(Message.GetValue(f)))
                If f.AcceptButton IsNot Nothing Then CType(f.AcceptButton, Button).PerformClick() Else f.Close()
            End If
        Next
    End Sub

    Public Sub [Stop]()
        Watch.Stop()
    End Sub
End Class
