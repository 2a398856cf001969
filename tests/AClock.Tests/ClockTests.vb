Imports System.IO
Imports System.Reflection
Imports System.Xml.Serialization
Imports ACLock
Imports Microsoft.Win32

Public Class ClockTests
    Inherits ClockTestBase

    ''' <summary>
    ''' Invokes the protected Control mouse handler named by Method through reflection. It sends a
    ''' left-button single click at (X, Y) with no wheel delta, so the drag code runs without real
    ''' input.
    ''' </summary>
    Private Shared Sub RaiseMouse(ByVal Clock As Form, ByVal Method As String, ByVal X As Integer, ByVal Y As Integer)
        GetType(Control).GetMethod(Method, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(Clock, New Object() {New MouseEventArgs(MouseButtons.Left, 1, X, Y, 0)})
    End Sub

    ''' <summary>
    ''' MenuClock is shown and closed at once only for the side effects of opening it. Callers read
    ''' mnuThemeEditor.Enabled and mnuAutoRun.Checked right after this, expecting the opening to
    ''' have refreshed them.
    ''' </summary>
    Private Shared Function ThemeItems(ByVal Clock As AClock.FormClock) As List(Of ToolStripItem)
        Clock.MenuClock.Show(0, 0)
        Clock.MenuClock.Close()
        Return Clock.mnuTheme.DropDownItems.Cast(Of ToolStripItem).ToList()
    End Function

    <Fact>
    Public Sub StartsTopRightWithFaceAndHandsThenAtTheSavedPlace()
        ' The minute is sampled before the clock starts, and the hand check runs only if it is
        ' still the same minute. The minute hand sits at Minute * 6 degrees, e.g. 90 at minute 15.
        Dim Minute As Integer = Now.Minute
        Dim Clock As AClock.FormClock = StartClock()
        With Screen.PrimaryScreen.Bounds
            ' The first start places the clock at 90% of the screen width minus 22, and 22 from
            ' the top; a 1920-wide screen gives (1706, 22).
            Assert.Equal(New Point(CInt(.Width * 0.9 - 22), 22), Clock.Location)
        End With
        Assert.Equal(New Size(150, 150), Clock.BackgroundImage.Size)
        Assert.True(Clock.UpdateClock.Enabled)
        If Now.Minute = Minute Then Assert.True(IsDarkAt(Clock.BackgroundImage, Minute * 6, 50))

        Clock.MySetting.Location = New Point(40, 60)
        RestartClock()
        Assert.Equal(New Point(40, 60), StartClock().Location)
    End Sub

    <Fact>
    Public Sub MenuListsThemesAndTheChosenOneIsRemembered()
        Dim Skin As Theme = OneHandTheme("Hour")
        Skin.AuthorSkinName = "Mine"
        WriteTheme(Skin, "Mine.sclk")
        Dim Clock As AClock.FormClock = StartClock()

        Dim Items As List(Of ToolStripItem) = ThemeItems(Clock)
        ' The expected order is the built-in default item, then a separator whose Text is empty,
        ' then the theme written above.
        Assert.Equal({"По умолчанию", "", "Mine"}, Items.Select(Function(i) i.Text).ToArray())
        Assert.True(CType(Items(0), ToolStripMenuItem).Checked)

        Items(2).PerformClick()
        Assert.Equal("Mine", Clock.MySkin.AuthorSkinName)
        ' The window image follows the loaded theme's size: 200 by 200 here, against 150 by 150
        ' for the default face.
        Assert.Equal(New Size(200, 200), Clock.BackgroundImage.Size)
        ' The theme setting is kept upper-cased, so Mine.sclk is stored as MINE.SCLK and matched
        ' that way after the restart.
        Assert.Equal("MINE.SCLK", Clock.MySetting.Theme)

        RestartClock()
        Clock = StartClock()
        Assert.Equal("Mine", Clock.MySkin.AuthorSkinName)
        Assert.True(CType(ThemeItems(Clock)(2), ToolStripMenuItem).Checked)
    End Sub

    <Fact>
    Public Sub FileThatIsNotAThemeKeepsTheCurrentTheme()
        Directory.CreateDirectory(Path.Combine(Folder, "Themes"))
        File.WriteAllText(Path.Combine(Folder, "Themes", "Bad.sclk"), "not a theme")
        Dim Clock As AClock.FormClock = StartClock()
        Dim Current As Theme = Clock.MySkin

        Clock.LoadTheme("Bad.sclk")
        ' Assert.Same checks that the very same instance survives, not just an equal theme; the
        ' setting also stays DEFAULT and the update timer keeps running.
        Assert.Same(Current, Clock.MySkin)
        Assert.Equal("DEFAULT", Clock.MySetting.Theme)
        Assert.True(Clock.UpdateClock.Enabled)

        NotATheme.WriteTo(Path.Combine(Folder, "Themes", "Other.sclk"))
        Clock.LoadTheme("Other.sclk")
        Assert.False(NotATheme.Made)
        Assert.Same(Current, Clock.MySkin)
    End Sub

    <Fact>
    Public Sub ThemeEditorItemNeedsTheEditorBesideAndStartsIt()
        Dim Clock As AClock.FormClock = StartClock()
        Dim Editor As String = Path.Combine(Folder, "AClock.ThemeEditor.exe")
        ' The editor file is moved aside so the menu sees it as missing. Finally moves it back
        ' even when the assertion fails, so later checks and tests still find it.
        File.Move(Editor, Editor & ".away")
        Try
            ThemeItems(Clock)
            Assert.False(Clock.mnuThemeEditor.Enabled)
        Finally
            File.Move(Editor & ".away", Editor)
        End Try
        ThemeItems(Clock)
        Assert.True(Clock.mnuThemeEditor.Enabled)

        Clock.mnuThemeEditor.PerformClick()
        Dim Started As Process = Nothing
        Dim Until As Date = Now.AddSeconds(10)
        While Started Is Nothing AndAlso Now < Until
            ' The started editor is found by reading each /proc entry's cmdline for its file name,
            ' polling for up to ten seconds. Entries that vanish or cannot be read are skipped by
            ' the empty Catch, and the scan needs a /proc filesystem.
            For Each p As String In Directory.GetDirectories("/proc")
                Try
                    If File.ReadAllText(Path.Combine(p, "cmdline")).Contains("AClock.ThemeEditor.exe") Then Started = Process.GetProcessById(CInt(Path.GetFileName(p)))
                Catch
                End Try
            Next
        End While
        Assert.NotNull(Started)
        ' WaitForExit(4000) returning False means the editor was still running four seconds later
        ' rather than failing at start. It is then killed so no process is left behind.
        Assert.False(Started.WaitForExit(4000))
        Started.Kill()
    End Sub

    <Fact>
    Public Sub CaptionDialogSetsTheDrawnCaptionAndCloseLeavesIt()
        Dim Skin As Theme = OneHandTheme("None")
        Skin.UseUserText = True
        Skin.Text.Color = Color.Black
        WriteTheme(Skin, "Caption.sclk")
        Dim Clock As AClock.FormClock = StartClock()
        Clock.LoadTheme("Caption.sclk")
        ' With the caption still empty, the black-text theme draws nothing dark, so any dark
        ' pixels later come from the new caption.
        Assert.Equal(0, CountDark(Clock.BackgroundImage))

        Clock.mnuChangeUserText.PerformClick()
        Dim Dialog As AClock.DialogCaption = AClock.My.MyProject.Forms.DialogCaption
        Assert.True(Dialog.Visible)
        Dialog.txtCaption.Text = "Привет"
        Dialog.btnOk.PerformClick()
        Assert.Equal("Привет", Clock.MySetting.UserText)
        WaitForFrame(Clock)
        Assert.True(CountDark(Clock.BackgroundImage) > 0)

        Clock.mnuChangeUserText.PerformClick()
        Dialog = AClock.My.MyProject.Forms.DialogCaption
        ' Reopening fills the box with the current caption. Cancel then keeps that caption even
        ' though the box was edited.
        Assert.Equal("Привет", Dialog.txtCaption.Text)
        Dialog.txtCaption.Text = "Другое"
        Dialog.btnCancel.PerformClick()
        Assert.Equal("Привет", Clock.MySetting.UserText)

        RestartClock()
        Assert.Equal("Привет", StartClock().MySetting.UserText)
    End Sub

    <Fact>
    Public Sub TickSimpleHandsAndSecondHandAreRemembered()
        Dim Clock As AClock.FormClock = StartClock()
        ' Each click flips its setting from the default: Tick from true to false, SimpleArrows
        ' from false to true, and UseSecondArrow from true to false.
        Clock.mnuTick.PerformClick()
        Clock.mnuSimpleArrows.PerformClick()
        Clock.mnuUsedSecondArrow.PerformClick()
        Assert.False(Clock.MySetting.Tick)
        Assert.True(Clock.MySetting.SimpleArrows)
        Assert.False(Clock.MySetting.UseSecondArrow)

        RestartClock()
        Clock = StartClock()
        Assert.False(Clock.mnuTick.Checked)
        Assert.True(Clock.mnuSimpleArrows.Checked)
        Assert.False(Clock.mnuUsedSecondArrow.Checked)
    End Sub

    <Fact>
    Public Sub SimpleHandsDrawTheLineInsteadOfTheImage()
        Dim Skin As Theme = OneHandTheme("Second")
        ' A solid red 9 by 90 image counts as no dark pixels, so the dark pixels that appear after
        ' switching to simple arrows come from the drawn line.
        Dim Red As New Bitmap(9, 90)
        Using g As Graphics = Graphics.FromImage(Red)
            g.Clear(Color.Red)
        End Using
        Skin.Second.Image = Red
        WriteTheme(Skin, "Image.sclk")
        Dim Clock As AClock.FormClock = StartClock()
        Clock.LoadTheme("Image.sclk")
        Assert.Equal(0, CountDark(Clock.BackgroundImage))

        Clock.mnuSimpleArrows.PerformClick()
        WaitForFrame(Clock)
        Assert.True(CountDark(Clock.BackgroundImage) > 0)
    End Sub

    <Fact>
    Public Sub SecondHandOffIsNotDrawn()
        ' A second-hand-only theme is dark somewhere until mnuUsedSecondArrow turns the hand off
        ' and the next frame is drawn.
        WriteTheme(OneHandTheme("Second"), "Second.sclk")
        Dim Clock As AClock.FormClock = StartClock()
        Clock.LoadTheme("Second.sclk")
        Assert.True(CountDark(Clock.BackgroundImage) > 0)

        Clock.mnuUsedSecondArrow.PerformClick()
        WaitForFrame(Clock)
        Assert.Equal(0, CountDark(Clock.BackgroundImage))
    End Sub

    <Fact>
    Public Sub OpacityItemsAndOtherDialogAreRemembered()
        Dim Clock As AClock.FormClock = StartClock()
        Clock.mnuTransparent50.PerformClick()
        ' Clock.Opacity is a byte, 128 for the 50% item. The cast reaches Form.Opacity, which is
        ' 128 / 255, about 0.502, compared to two decimals.
        Assert.Equal(CByte(128), Clock.Opacity)
        Assert.Equal(128 / 255, CType(Clock, Form).Opacity, 2)
        Clock.MenuClock.Show(0, 0)
        Clock.mnuTransparent.ShowDropDown()
        Assert.True(Clock.mnuTransparent50.Checked)
        Assert.False(Clock.mnuTransparentOther.Checked)
        Clock.MenuClock.Close()

        Clock.mnuTransparentOther.PerformClick()
        Dim Dialog As AClock.DialogTransparent = AClock.My.MyProject.Forms.DialogTransparent
        ' The dialog shows the byte as a percentage, so 128 gives 50. Moving it to 30 sets 30% of
        ' 255, which is 76.5 and ends as 76, and the label reads 30%.
        Assert.Equal(50, Dialog.tbTransparent.Value)
        Dialog.tbTransparent.Value = 30
        Assert.Equal(CByte(76), Clock.Opacity)
        Assert.Equal("30%", Dialog.lblTransparentValue.Text)
        Dialog.btnClose.PerformClick()

        RestartClock()
        Assert.Equal(CByte(76), StartClock().Opacity)
    End Sub

    <Fact>
    Public Sub MouseTransparencyAndTopMostAreRemembered()
        Dim Clock As AClock.FormClock = StartClock()
        Clock.mnuTransparentForMouse.PerformClick()
        Clock.mnuTopMost.PerformClick()
        Assert.True(Clock.MySetting.TransparentForMouse)
        Assert.True(Clock.TopMost)

        RestartClock()
        Clock = StartClock()
        Assert.True(Clock.mnuTransparentForMouse.Checked)
        Assert.True(Clock.TopMost)
        Clock.mnuTransparentForMouse.PerformClick()
        Assert.False(Clock.MySetting.TransparentForMouse)
    End Sub

    <Fact>
    Public Sub DragMovesTheClockOnlyWhenUnlockedAndThePlaceIsRemembered()
        Dim Clock As AClock.FormClock = StartClock()
        Dim Start As Point = Clock.Location
        ' Each drag is sent as a down at (10, 10), then a move and an up at (30, 25). While Look
        ' is on, the clock stays put; after mnuLook turns it off, the same drag moves it by (20,
        ' 15).
        RaiseMouse(Clock, "OnMouseDown", 10, 10)
        RaiseMouse(Clock, "OnMouseMove", 30, 25)
        RaiseMouse(Clock, "OnMouseUp", 30, 25)
        Assert.Equal(Start, Clock.Location)

        Clock.mnuLook.PerformClick()
        Assert.False(Clock.MySetting.Look)
        RaiseMouse(Clock, "OnMouseDown", 10, 10)
        RaiseMouse(Clock, "OnMouseMove", 30, 25)
        RaiseMouse(Clock, "OnMouseUp", 30, 25)
        Assert.Equal(Start + New Size(20, 15), Clock.Location)

        RestartClock()
        Clock = StartClock()
        Assert.Equal(Start + New Size(20, 15), Clock.Location)
        Assert.False(Clock.mnuLook.Checked)
    End Sub

    <Fact>
    Public Sub AutorunWritesAndDeletesTheRunValue()
        Dim Clock As AClock.FormClock = StartClock()
        ThemeItems(Clock)
        Assert.False(Clock.mnuAutoRun.Checked)
        Clock.mnuAutoRun.PerformClick()
        ' Enabling writes the program's full path under the current user's Run key as
        ' AClock_StartUp; the second click removes that value.
        Dim Run As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
        Assert.Equal(Path.GetFullPath(Application.ExecutablePath), Run.GetValue("AClock_StartUp"))
        ThemeItems(Clock)
        Assert.True(Clock.mnuAutoRun.Checked)

        Clock.mnuAutoRun.PerformClick()
        Run = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
        Assert.Null(Run.GetValue("AClock_StartUp"))
    End Sub

    <Fact>
    Public Sub AboutShowsTitleAndVersion()
        StartClock().mnuACLockAbout.PerformClick()
        Dim About As AClock.DialogAbout = AClock.My.MyProject.Forms.DialogAbout
        Assert.True(About.Visible)
        Assert.Equal(AClock.My.MyProject.Application.Info.Title, About.lblTitle.Text)
        Assert.Contains(AClock.My.MyProject.Application.Info.Version.ToString, About.lblVersion.Text)
        About.btnClose.PerformClick()
        Assert.False(About.Visible)
    End Sub

    <Fact>
    Public Sub ExitClosesTheClock()
        Dim Clock As AClock.FormClock = StartClock()
        Clock.mnuExit.PerformClick()
        Assert.False(Clock.UpdateClock.Enabled)
        Assert.False(Clock.Visible)
        Assert.False(Clock.TrayClock.Visible)
    End Sub

    <Fact>
    Public Sub SettingsComeBackFromAClockCfg()
        Dim Clock As New AClock.FormClock
        Clock.LoadSettings()
        ' No save call follows these assignments, yet AClock.cfg already holds the XML, so setting
        ' a property writes the file.
        With Clock.MySetting
            .UserText = " Текст "
            .Theme = "my.sclk"
            .Opacity = 64
            .Location = New Point(5, 7)
            .TransparentForMouse = True
            .OnTop = True
            .Look = False
            .Tick = False
            .SimpleArrows = True
            .UseSecondArrow = False
        End With
        Dim Saved As String = File.ReadAllText(Path.Combine(Folder, "AClock.cfg"))
        Assert.Contains("<Settings", Saved)

        Dim Again As New AClock.FormClock
        Again.LoadSettings()
        Dim Xml As New XmlSerializer(GetType(AClock.CMySettings))
        Dim Write = Function(s As AClock.CMySettings)
                        Using w As New StringWriter
                            Xml.Serialize(w, s)
                            Return w.ToString()
                        End Using
                    End Function
        ' Both objects are serialized with the same XmlSerializer and compared as text. They
        ' match, so the trim of UserText and the upper-casing of Theme had already happened on the
        ' original when the values were set.
        Assert.Equal(Write(Clock.MySetting), Write(Again.MySetting))
        Assert.Equal("Текст", Again.MySetting.UserText)
        Assert.Equal("MY.SCLK", Again.MySetting.Theme)
        Clock.Dispose()
        Again.Dispose()
    End Sub

    <Fact>
    Public Sub BrokenAClockCfgGivesTheDefaults()
        ' A cut-off XML file gives the defaults instead of an error: opacity 255, locked, ticking
        ' and the DEFAULT theme.
        File.WriteAllText(Path.Combine(Folder, "AClock.cfg"), "<Settings><Opacity>x")
        Dim Clock As New AClock.FormClock
        Clock.LoadSettings()
        Assert.Equal(CByte(255), Clock.MySetting.Opacity)
        Assert.True(Clock.MySetting.Look)
        Assert.True(Clock.MySetting.Tick)
        Assert.Equal("DEFAULT", Clock.MySetting.Theme)
        Clock.Dispose()
    End Sub

    <Fact>
    Public Sub SettingsXmlBesideTheProgramGivesItsValues()
        ' A new CMySettings with no arguments picks up a Settings.xml placed beside the assembly;
        ' Finally deletes the file so other tests get the defaults again.
        Dim Xml As String = Path.Combine(Path.GetDirectoryName(GetType(AClock.CMySettings).Assembly.Location), "Settings.xml")
        Using f As FileStream = File.Create(Xml)
            Call New XmlSerializer(GetType(AClock.CMySettings)).Serialize(f, New AClock.CMySettings With {.Opacity = 64, .UserText = "Xml"})
        End Using
        Try
            Dim Read As New AClock.CMySettings
            Assert.Equal(CByte(64), Read.Opacity)
            Assert.Equal("Xml", Read.UserText)
        Finally
            File.Delete(Xml)
        End Try
    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub HourHandTakesTheMinutesShareOnlyWhenTheThemeSaysSo(ByVal DependsOnMinute As Boolean)
        Dim Skin As Theme = OneHandTheme("Hour")
        Skin.HourDependsOnMinute = DependsOnMinute
        WriteTheme(Skin, "Hour.sclk")
        Dim Clock As AClock.FormClock = StartClock()
        Dim Time As Date
        ' LoadTheme is repeated until the minute read before it still holds afterwards, so the
        ' frame drawn matches Time.
        Do
            Time = Now
            Clock.LoadTheme("Hour.sclk")
        Loop Until Now.Minute = Time.Minute
        ' Exact adds half a degree per minute to the 30 degrees per hour, and Whole does not; at
        ' 3:20 they are 100 and 90 degrees.
        Dim Exact As Double = Time.Hour * 30 + Time.Minute * 0.5
        Dim Whole As Double = Time.Hour * 30
        Assert.True(IsDarkAt(Clock.BackgroundImage, If(DependsOnMinute, Exact, Whole), 70))
        ' The opposite angle is checked only from minute 10, where it lies at least 5 degrees from
        ' the expected one; at minute 9 the gap is only 4.5 degrees.
        If Time.Minute >= 10 Then Assert.False(IsDarkAt(Clock.BackgroundImage, If(DependsOnMinute, Whole, Exact), 70))
    End Sub

    <Fact>
    Public Sub SimpleDisabledHandIsNotDrawnAsALine()
        Dim Skin As Theme = OneHandTheme("Minute")
        Skin.Minute.SimpleDisabled = True
        WriteTheme(Skin, "Off.sclk")
        Dim Clock As AClock.FormClock = StartClock()
        Clock.LoadTheme("Off.sclk")
        Assert.Equal(0, CountDark(Clock.BackgroundImage))
    End Sub
End Class
