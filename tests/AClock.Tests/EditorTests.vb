Imports System.IO
Imports System.IO.Compression
Imports System.Runtime.Serialization.Formatters.Binary
Imports ACLock
Imports AClock.ThemeEditor

''' <summary>
''' xUnit builds a new instance for each Fact and calls Dispose after it, so every test starts with
''' a newly shown editor and an empty temp folder.
''' </summary>
Public Class EditorTests
    Implements IDisposable

    ''' <summary>
    ''' A separate editor instance, not a default form, so the clock's default forms are untouched
    ''' except where a test reaches for them itself.
    ''' </summary>
    Private ReadOnly Editor As New FormThemeEditor
    ''' <summary>
    ''' One fixed folder is shared by all tests. Generated images and saved themes go here, and
    ''' Dispose deletes it recursively.
    ''' </summary>
    Private ReadOnly Files As String = Path.Combine(Path.GetTempPath(), "aclock-editor-tests")

    Public Sub New()
        Directory.CreateDirectory(Files)
        ' The form is shown so its controls exist and are visible. Button.PerformClick raises
        ' Click only when the button can be selected, which needs it visible and enabled.
        Editor.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Editor.Dispose()
        ' The recursive delete removes every image and theme file the test made. The editor is
        ' disposed just before that.
        Directory.Delete(Files, True)
    End Sub

    ''' <summary>Runs a click that opens modal windows, accepting each; gives the messages shown.</summary>
    Private Shared Function Answer(ByVal Click As Action) As String
        ' The watcher's timer must be running before the click, because the click blocks inside
        ' ShowDialog. Only timer ticks, pumped by the dialog's own modal loop, can accept and
        ' close it.
        Dim Answers As New ModalAnswers
        Try
            Click()
        Finally
            ' The timer is stopped in Finally even if the click throws, so it cannot go on
            ' answering windows opened later in the test.
            Answers.Stop()
        End Try
        ' Collected messages are joined by line feeds. An empty result means no message box
        ' appeared, which tests assert for a load that should succeed.
        Return String.Join(vbLf, Answers.Texts)
    End Function

    ''' <summary>Saves with the Save button and reads the file back as the clock does.</summary>
    Private Function Saved(Optional ByVal FileName As String = Nothing) As Theme
        ' With no name given, the theme goes to saved.sclk in the temp folder. The name is set
        ' before the click, so the save dialog that ModalAnswers accepts already holds it.
        Editor.DialogSkinSave.FileName = If(FileName, Path.Combine(Files, "saved.sclk"))
        Answer(AddressOf Editor.BtnSave.PerformClick)
        ' The file is read the same way WriteTheme writes one: BinaryFormatter inside a
        ' DeflateStream. Disposing the DeflateStream also closes the file stream it wraps, even
        ' though Return sits inside Using.
        Using ds As New DeflateStream(File.OpenRead(Editor.DialogSkinSave.FileName), CompressionMode.Decompress)
            ' CType throws InvalidCastException if the file holds some other type than Theme.
            Return CType(New BinaryFormatter With {.Binder = New ThemeBinder}.Deserialize(ds), Theme)
        End Using
    End Function

    Private Function LoadTheme(ByVal FileName As String) As String
        Editor.DialogOpenSkin.FileName = FileName
        Return Answer(AddressOf Editor.BtnLoad.PerformClick)
    End Function

    ''' <summary>Clicks a button as a user does: its tab pages are brought to the front first.</summary>
    Private Shared Sub Click(ByVal Button As Button)
        ' The loop walks from the button up to the form. Every TabPage ancestor is made the
        ' selected tab of its TabControl, so with nested tabs the inner page is selected first and
        ' the outer one after it.
        Dim Parent As Control = Button.Parent
        While Parent IsNot Nothing
            ' A TabPage's parent is taken to be a TabControl; the cast would throw otherwise.
            If TypeOf Parent Is TabPage Then CType(Parent.Parent, TabControl).SelectedTab = CType(Parent, TabPage)
            Parent = Parent.Parent
        End While
        Button.PerformClick()
    End Sub

    Private Function LoadImage(ByVal Button As Button, ByVal FileName As String) As String
        Editor.DialogOpenImage.FileName = FileName
        Return Answer(Sub() Click(Button))
    End Function

    Private Function MakeImage(ByVal Width As Integer, ByVal Height As Integer, Optional ByVal Fill As String = "Red") As String
        ' The name encodes size and colour, e.g. MakeImage(8, 60) gives 8x60Red.png. Equal
        ' arguments reuse and overwrite the same file.
        Dim FileName As String = Path.Combine(Files, String.Format("{0}x{1}{2}.png", Width, Height, Fill))
        Using bmp As New Bitmap(Width, Height)
            Using g As Graphics = Graphics.FromImage(bmp)
                g.Clear(Color.FromName(Fill))
            End Using
            bmp.Save(FileName, Imaging.ImageFormat.Png)
        End Using
        Return FileName
    End Function

    Private Function Preview() As Bitmap
        ' The bitmap has the preview's full size and the caller owns it. DrawToBitmap captures
        ' what the control paints at this moment.
        Dim bmp As New Bitmap(Editor.MySkinPreview.Width, Editor.MySkinPreview.Height)
        Editor.MySkinPreview.DrawToBitmap(bmp, New Rectangle(Point.Empty, bmp.Size))
        Return bmp
    End Function

    Private Shared Function CountRed(ByVal bmp As Bitmap) As Integer
        ' Only strong red passes. Pure red (255,0,0) counts, while DarkRed (139,0,0) does not
        ' because R is not above 200. CountPixels samples only every other row and column.
        Return CountPixels(bmp, Function(c) c.R > 200 AndAlso c.G < 80 AndAlso c.B < 80)
    End Function

    Private Shared Function SameImage(ByVal a As Bitmap, ByVal b As Bitmap) As Boolean
        ' Pixels are compared over a's size, and the loop stops at the first difference. Both
        ' bitmaps come from Preview, so their sizes match.
        For x As Integer = 0 To a.Width - 1
            For y As Integer = 0 To a.Height - 1
                If a.GetPixel(x, y) <> b.GetPixel(x, y) Then Return False
            Next
        Next
        Return True
    End Function

    ''' <summary>Sets a value on every page and on the author page.</summary>
    Private Sub EditEveryPage()
        ' Each LoadImage makes a PNG and clicks the load button with the open dialog accepted. The
        ' values here must agree with the expected string in
        ' SaveThenLoadShowsTheSameThemeInEveryField.
        LoadImage(Editor.btnBaseLoad, MakeImage(100, 100, "White"))
        LoadImage(Editor.btnHatLoad, MakeImage(20, 20))
        Editor.tbHatOffsetX.Value = 10
        Editor.tbTextOffsetX.Value = -20
        Editor.tbTextOpacity.Value = 200
        ' Index 2 is saved as StringAlignment.Far (Near=0, Center=1, Far=2), which the round-trip
        ' assertion expects.
        Editor.cmbTextAlign.SelectedIndex = 2
        Editor.tbDateWidth.Value = 40
        Editor.txtDateFormat.Text = "yyyy"
        Editor.tbHourOffsetZ.Value = -5
        Editor.tbMinuteWidth.Value = 6
        Editor.tbSecondLenght.Value = 70
        Editor.tbSecondOpacity.Value = 120
        LoadImage(Editor.btnHourImgLoad, MakeImage(8, 60))
        Editor.chkLayerDate.Checked = False
        Editor.chkLayerHourDependsOnMinute.Checked = False
        Editor.chkLayerMinuteSimpleDisabled.Checked = True
        Editor.txtAuthorName.Text = "Иван"
        Editor.txtAuthorEmail.Text = "ivan@mail.example"
        Editor.txtAuthorSite.Text = "http://site.example"
        Editor.txtAuthorMore.Text = "Ещё"
        Editor.txtAuthorSkinName.Text = "Моя"
    End Sub

    Private Shared Function Describe(ByVal t As Theme) As String
        ' Size values format as "{Width=100, Height=100}" and enums by name. t.Base, t.Hat and
        ' t.Hour.Image must not be Nothing, which EditEveryPage ensures by loading all three.
        Return String.Join(";", New Object() {t.Base.Size, t.Hat.Size, t.HatOffsetX, t.Text.OffsetX, t.Text.Color.A, t.Text.Align,
            t.Date.Width, t.Date.Format, t.Hour.OffsetZ, t.Hour.Image.Size, t.Minute.Width, t.Second.Lenght, t.Second.Color.ToArgb(),
            t.UseDate, t.HourDependsOnMinute, t.Minute.SimpleDisabled, t.AuthorName, t.AuthorEmail, t.AuthorSite, t.AuthorMore, t.AuthorSkinName})
    End Function

    <Fact>
    Public Sub SaveThenLoadShowsTheSameThemeInEveryField()
        EditEveryPage()
        Dim First As Theme = Saved()
        ' The replacements turn "{Width=100, Height=100}" into "100x100". The expected second-hand
        ' colour assumes DarkRed with only its alpha changed to 120 by tbSecondOpacity.
        Assert.Equal("100x100;20x20;10;-20;200;Far;40;yyyy;-5;8x60;6;70;" & Color.FromArgb(120, Color.DarkRed).ToArgb() & ";False;False;True;Иван;ivan@mail.example;http://site.example;Ещё;Моя",
                     Describe(First).Replace("{Width=", "").Replace(", Height=", "x").Replace("}", ""))

        ' The theme is reloaded from a copy, while the final Saved() rewrites saved.sclk. The last
        ' assertion therefore compares two separately written files.
        File.Copy(Editor.DialogSkinSave.FileName, Path.Combine(Files, "first.sclk"))
        ' Resetting first means the following assertions can pass only if the loaded file supplies
        ' the values.
        Editor.btnNew.PerformClick()
        Assert.Equal("", LoadTheme(Path.Combine(Files, "first.sclk")))
        Assert.Equal(70, Editor.tbSecondLenght.Value)
        Assert.Equal(6, Editor.tbMinuteWidth.Value)
        Assert.Equal(2, Editor.cmbTextAlign.SelectedIndex)
        Assert.Equal("yyyy", Editor.txtDateFormat.Text)
        Assert.Equal("100px", Editor.lblBaseValueWidth.Text)
        Assert.Equal("8px", Editor.lblHourImgWidthValue.Text)
        Assert.False(Editor.chkLayerDate.Checked)
        Assert.True(Editor.chkLayerMinuteSimpleDisabled.Checked)
        Assert.Equal("Иван", Editor.txtAuthorName.Text)
        Assert.Equal("Моя", Editor.txtAuthorSkinName.Text)
        ' A save after loading must describe the same theme as the first save, field for field.
        Assert.Equal(Describe(First), Describe(Saved()))
    End Sub

    <Fact>
    Public Sub SavedThemeIsOfferedAndDrawnByTheClock()
        EditEveryPage()
        Dim Themes As String = Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "Themes")
        Directory.CreateDirectory(Themes)
        Try
            ' Saved as Editor.sclk; the clock's theme menu is then expected to hold exactly one
            ' item with the text "Editor".
            Saved(Path.Combine(Themes, "Editor.sclk"))
            Dim Clock As AClock.FormClock = AClock.My.MyProject.Forms.FormClock
            Clock.Show()
            ' The menu is opened and closed before its items are read. Single throws if no item,
            ' or more than one, has the text Editor.
            Clock.MenuClock.Show(0, 0)
            Clock.MenuClock.Close()
            Dim Item As ToolStripItem = Clock.mnuTheme.DropDownItems.Cast(Of ToolStripItem).Single(Function(i) i.Text = "Editor")
            Item.PerformClick()
            Assert.Equal("Моя", Clock.MySkin.AuthorSkinName)
            ' The loaded 100 px base image sets the clock's background size.
            Assert.Equal(New Size(100, 100), Clock.BackgroundImage.Size)
        Finally
            ' Setting a My.Forms default instance to Nothing disposes it, so a later access builds
            ' a new clock.
            AClock.My.MyProject.Forms.FormClock = Nothing
            Directory.Delete(Themes, True)
            ' The settings file is deleted so later tests do not start with this choice of theme.
            File.Delete(Path.Combine(Path.GetDirectoryName(Application.ExecutablePath), "AClock.cfg"))
        End Try
    End Sub

    <Fact>
    Public Sub FileThatIsNotAThemeGivesAMessageAndKeepsTheCurrentOne()
        ' These values must survive both failed loads below.
        Editor.txtAuthorName.Text = "Оставить"
        Editor.tbSecondLenght.Value = 60
        ' Plain text is not a compressed serialized theme.
        File.WriteAllText(Path.Combine(Files, "bad.sclk"), "not a theme")
        Assert.Contains("не является", LoadTheme(Path.Combine(Files, "bad.sclk")))
        ' A properly compressed and serialized object of another type, written just like a theme
        ' file.
        NotATheme.WriteTo(Path.Combine(Files, "other.sclk"))
        Assert.Contains("не является", LoadTheme(Path.Combine(Files, "other.sclk")))
        ' Made stays False, so the editor rejected the file without ever building the NotATheme
        ' object.
        Assert.False(NotATheme.Made)
        Assert.Equal("Оставить", Editor.txtAuthorName.Text)
        Assert.Equal(60, Saved().Second.Lenght)
    End Sub

    <Fact>
    Public Sub NewGivesAFreshTheme()
        Editor.tbSecondLenght.Value = 50
        Editor.txtAuthorName.Text = "Кто-то"
        Editor.chkLayerHat.Checked = False
        Editor.btnNew.PerformClick()
        ' The default values of a new theme are 95 for second length, no author, and the hat layer
        ' on; the saved file must agree.
        Assert.Equal(95, Editor.tbSecondLenght.Value)
        Assert.Equal("", Editor.txtAuthorName.Text)
        Assert.True(Editor.chkLayerHat.Checked)
        Dim Skin As Theme = Saved()
        Assert.Equal(95, Skin.Second.Lenght)
        Assert.True(Skin.UseHat)
    End Sub

    <Fact>
    Public Sub BaseImageTakesOnly50To250PixelImages()
        ' Widths of 49 and heights of 251 are rejected, while 50x250 is accepted below, so both
        ' limits are inclusive.
        Assert.Contains("неверные размеры", LoadImage(Editor.btnBaseLoad, MakeImage(49, 100)))
        Assert.Contains("неверные размеры", LoadImage(Editor.btnBaseLoad, MakeImage(100, 251)))
        File.WriteAllText(Path.Combine(Files, "text.png"), "not an image")
        ' A file with a .png name but text content is refused as an image, and the label keeps its
        ' not-loaded text.
        Assert.Contains("не является изображением", LoadImage(Editor.btnBaseLoad, Path.Combine(Files, "text.png")))
        Assert.Equal("не загружено", Editor.lblBaseLoadedValue.Text)

        Assert.Equal("", LoadImage(Editor.btnBaseLoad, MakeImage(50, 250)))
        Assert.Equal("250px", Editor.lblBaseValueHeight.Text)
        Assert.Equal(New Size(50, 250), Saved().Base.Size)
        ' Click is used because the clear button may sit on a tab page that is not selected.
        Click(Editor.btnBaseClear)
        Assert.Equal("не загружено", Editor.lblBaseLoadedValue.Text)
        Assert.Null(Saved().Base)
    End Sub

    <Fact>
    Public Sub HatImageAndOffsets()
        LoadImage(Editor.btnHatLoad, MakeImage(20, 20))
        Editor.tbHatOffsetX.Value = 10
        Editor.tbHatOffsetY.Value = -5
        Assert.Equal("20px", Editor.lblHatWidthValue.Text)
        Assert.Equal("-5", Editor.lblHatOffsetYValue.Text)
        Dim Skin As Theme = Saved()
        Assert.Equal(New Size(20, 20), Skin.Hat.Size)
        ' Offsets are stored as Single, so bar value 10 becomes 10.0F.
        Assert.Equal(10.0F, Skin.HatOffsetX)
        Assert.Equal(-5.0F, Skin.HatOffsetY)
        Click(Editor.btnHatClear)
        Assert.Null(Saved().Hat)
    End Sub

    <Fact>
    Public Sub HourAndMinuteImagesLoadClearAndHide()
        Assert.Contains("неверные размеры", LoadImage(Editor.btnHourImgLoad, MakeImage(251, 10)))
        ' The rejected 251 px image leaves nothing red in the preview.
        Assert.Equal(0, CountRed(Preview()))
        LoadImage(Editor.btnHourImgLoad, MakeImage(8, 60))
        Assert.Equal("60px", Editor.lblHourImgHeightValue.Text)
        Assert.True(CountRed(Preview()) > 0)
        ' Hiding removes the image from the preview only; it is still saved, as the next assertion
        ' shows.
        Editor.chkHourImgHide.Checked = True
        Assert.Equal(0, CountRed(Preview()))
        Assert.NotNull(Saved().Hour.Image)
        Click(Editor.btnHourImgClear)
        Assert.Null(Saved().Hour.Image)

        LoadImage(Editor.btnMinuteImgLoad, MakeImage(6, 80))
        Assert.Equal("80px", Editor.lblMinuteImgHeightValue.Text)
        Assert.True(CountRed(Preview()) > 0)
        Editor.chkMinuteImgHide.Checked = True
        Assert.Equal(0, CountRed(Preview()))
        Click(Editor.btnMinuteImgClear)
        Assert.Equal("не загружено", Editor.lblMinuteImgLoadedValue.Text)
        Assert.Null(Saved().Minute.Image)
    End Sub

    <Fact>
    Public Sub HandColourOpacityLengthWidthOffsetsAndPreviewRotation()
        ' Control.OnClick is protected, so it is invoked by reflection to raise the picture box's
        ' Click. The colour dialog that opens is accepted unchanged.
        Answer(Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Editor.pbHourColorValue, {EventArgs.Empty}))
        Editor.tbHourOpacity.Value = 100
        Editor.tbMinuteLenght.Value = 40
        Editor.tbMinuteWidth.Value = 9
        Editor.tbMinuteOffsetX.Value = 3
        Editor.tbSecondOffsetY.Value = -4
        Editor.tbSecondOffsetZ.Value = 7
        Assert.Equal("100", Editor.lblHourOpacityValue.Text)
        Assert.Equal("40", Editor.lblMinuteLenghtValue.Text)
        Dim Skin As Theme = Saved()
        ' The expected colour is RGB 64,64,64 with alpha 100 taken from the hour opacity bar.
        Assert.Equal(Color.FromArgb(100, 64, 64, 64).ToArgb(), Skin.Hour.Color.ToArgb())
        Assert.Equal({40.0F, 9.0F, 3.0F, -4.0F, 7.0F}, {Skin.Minute.Lenght, Skin.Minute.Width, Skin.Minute.OffsetX, Skin.Second.OffsetY, Skin.Second.OffsetZ})

        ' Integer division gives the centre. For a 200-pixel preview the sampled point is (118,
        ' 100), 18 px right of centre.
        Dim Centre As New Point(Editor.MySkinPreview.Width \ 2, Editor.MySkinPreview.Height \ 2)
        Assert.True(Preview().GetPixel(Centre.X + 18, Centre.Y).GetBrightness() > 0.5)
        Editor.tbMinuteRotate.Value = 90
        Assert.Equal("90", Editor.lblMinuteRotateValue.Text)
        ' After turning the minute hand by 90 degrees the same point is dark, so rotation changes
        ' the preview.
        Assert.True(Preview().GetPixel(Centre.X + 18, Centre.Y).GetBrightness() < 0.5)
    End Sub

    <Fact>
    Public Sub CaptionAndDateBoxes()
        Editor.tbTextOffsetY.Value = 20
        Editor.tbTextWidth.Value = 80
        Editor.tbTextHeight.Value = 30
        Editor.tbTextOpacity.Value = 90
        Editor.cmbTextAlign.SelectedIndex = 0
        Editor.tbDateOffsetX.Value = -30
        Editor.tbDateHeight.Value = 20
        ' Index 2 is Far and index 0 above is Near, as the assertions below check.
        Editor.cmbDateAlign.SelectedIndex = 2
        Editor.txtDateFormat.Text = "dd.MM"
        Dim Skin As Theme = Saved()
        Assert.Equal({20.0F, 80.0F, 30.0F, -30.0F, 20.0F}, {Skin.Text.OffsetY, Skin.Text.Width, Skin.Text.Height, Skin.Date.OffsetX, Skin.Date.Height})
        Assert.Equal(90, Skin.Text.Color.A)
        Assert.Equal(StringAlignment.Near, Skin.Text.Align)
        Assert.Equal(StringAlignment.Far, Skin.Date.Align)
        Assert.Equal("dd.MM", Skin.Date.Format)

        Dim Sample As Bitmap = Preview()
        ' Changing only the sample text must change the preview.
        Editor.txtTextSample.Text = "Другой текст"
        Assert.False(SameImage(Sample, Preview()))
    End Sub

    <Fact>
    Public Sub BadDateFormatIsDrawnAsAMessage()
        ' A lone "%" is not a valid .NET date format string, so formatting with it throws
        ' FormatException.
        Editor.txtDateFormat.Text = "%"
        Dim WithMessage As Bitmap = Preview()
        Editor.chkDateVisibleLayer.Checked = False
        ' The images differ once the date layer is hidden, so something was drawn for the bad
        ' format.
        Assert.False(SameImage(WithMessage, Preview()))
    End Sub

    <Fact>
    Public Sub LayersSwitchThePagesAndTheTheme()
        Editor.chkLayerText.Checked = False
        Editor.chkLayerSecond.Checked = False
        Editor.chkLayerHat.Checked = False
        Assert.False(Editor.PageUserText.Enabled)
        Assert.False(Editor.PageArrowSecond.Enabled)
        Assert.False(Editor.PageHat.Enabled)
        Editor.chkLayerHourDependsOnMinute.Checked = False
        Editor.chkLayerSecondSimpleDisabled.Checked = False
        Dim Skin As Theme = Saved()
        ' UseDate and UseHour are not touched here and stay True.
        Assert.Equal({False, False, False, True, True, False}, {Skin.UseUserText, Skin.UseSecond, Skin.UseHat, Skin.UseDate, Skin.UseHour, Skin.HourDependsOnMinute})

        Editor.chkLayerMinuteSimpleDisabled.Checked = True
        ' Turning off the minute's simple drawing disables its line page and is saved as
        ' SimpleDisabled True.
        Assert.False(Editor.tpMinuteLine.Enabled)
        Assert.True(Saved().Minute.SimpleDisabled)
    End Sub

    <Fact>
    Public Sub ForcedSimpleDisabledBoxOfAnOffLayerLeavesTheTheme()
        Editor.chkLayerHour.Checked = False
        Assert.False(Editor.PageArrowHour.Enabled)
        ' Switching the hour layer off checks and disables its SimpleDisabled box, but the saved
        ' theme keeps SimpleDisabled False.
        Assert.True(Editor.chkLayerHourSimpleDisabled.Checked)
        Assert.False(Editor.chkLayerHourSimpleDisabled.Enabled)
        Dim Skin As Theme = Saved()
        Assert.False(Skin.UseHour)
        Assert.False(Skin.Hour.SimpleDisabled)

        Editor.chkLayerHour.Checked = True
        ' Switching the layer back on unchecks the forced box and enables the line page again.
        Assert.False(Editor.chkLayerHourSimpleDisabled.Checked)
        Assert.True(Editor.tpHourLine.Enabled)
    End Sub

    <Fact>
    Public Sub LayerAndGridBoxesRedrawThePreview()
        Dim Before As Bitmap = Preview()
        Editor.chkTextVisibleGrid.Checked = True
        Dim WithGrid As Bitmap = Preview()
        Assert.False(SameImage(Before, WithGrid))
        Editor.chkSecondVisibleLayer.Checked = False
        ' Hiding the second hand's layer changes the preview again after the grid was added.
        Assert.False(SameImage(WithGrid, Preview()))
    End Sub

    <Fact>
    Public Sub CloseClosesTheEditor()
        Editor.BtnExit.PerformClick()
        ' Closing a modeless form disposes it; the Dispose in teardown then runs on an already
        ' disposed editor.
        Assert.True(Editor.IsDisposed)
    End Sub
End Class
