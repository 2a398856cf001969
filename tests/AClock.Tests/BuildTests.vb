Imports ACLock

Public Class BuildTests
    <Fact>
    Public Sub ClockLoadsDefaultThemeFromResources()
        Dim Clock As New AClock.FormClock
        Clock.LoadSettings()
        ' LoadTheme is called with DEFAULT, so the face must match the embedded Base resource in
        ' size and at pixel (75, 75), and a hat must be loaded.
        Clock.LoadTheme("DEFAULT")
        Assert.Equal("DEFAULT", Clock.MySetting.Theme)
        Assert.Equal(AClock.My.Resources.Base.Size, Clock.MySkin.Base.Size)
        Assert.Equal(AClock.My.Resources.Base.GetPixel(75, 75), Clock.MySkin.Base.GetPixel(75, 75))
        Assert.NotNull(Clock.MySkin.Hat)
    End Sub

    <Fact>
    Public Sub EditorOpensWithNewTheme()
        Using Editor As New AClock.ThemeEditor.FormThemeEditor
            Editor.Show()
            Assert.Equal("AClock - Редактор тем", Editor.Text)
            ' 95 is the second-hand length a freshly built editor shows.
            Assert.Equal(95, Editor.tbSecondLenght.Value)
        End Using
    End Sub
End Class
