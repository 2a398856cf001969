Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports System.Drawing.Text
Imports System.IO
Imports System.IO.Compression
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Xml.Serialization
Imports AClock.Systems
Imports Microsoft.Win32

''' <summary>
''' Desktop clock window: it keeps the active theme and the loaded settings, redraws a frame from
''' the theme's base image, text, date, hands and hat, and turns context-menu actions into settings
''' changes that SaveSettings writes to disk whenever MySetting raises Change.
''' </summary>
Public Class FormClock
#Region "Часы"
    ''' <summary>
    ''' Переменная, в которую записывается тема
    ''' </summary>
    Public MySkin As Theme = Nothing

    ''' <summary>
    ''' Текущее время в строковом формате
    ''' </summary>
    Private CurrentTime As String = ""

    ''' <summary>
    ''' Буффер часов
    ''' </summary>
    Private ClockBitmap As Bitmap = Nothing

    ''' <summary>
    ''' Графика буфера
    ''' </summary>
    Private ClockGraphics As Graphics = Nothing

    ''' <summary>
    ''' Выравнивание
    ''' </summary>
    Private FS As New StringFormat(StringFormatFlags.NoWrap)

    ''' <summary>
    ''' Настройки
    ''' </summary>
    Public WithEvents MySetting As CMySettings = Nothing

    ''' <summary>
    ''' Звук тиканья
    ''' </summary>
    Private TickPlayer As New System.Media.SoundPlayer(My.Resources.Tick)

#Region "Загрузка темы по умолчанию"
    ''' <summary>
    ''' Builds a theme from embedded resources and sizes the form to the base image. MySetting must
    ''' already exist, because the method ends by recording "DEFAULT" as the current theme.
    ''' </summary>
    Public Sub LoadDefaultTheme()
        'Задаём тему по умолчанию
        'прогреваем тему
        MySkin = New Theme

        ' The base image sets both the form size and the canvas that every frame is drawn on.
        MySkin.Base = My.Resources.Base
        MySkin.Hat = My.Resources.Hat
        ' Drawing subtracts OffsetY from the centred position, so -1 moves the date one pixel
        ' down.
        MySkin.Date.OffsetY = -1

        'Задаём хвалебные оды
        MySkin.AuthorSkinName = "По умолчанию"
        MySkin.AuthorName = "Пётр Сидоров"
        MySkin.AuthorEmail = "author@mail.example"
        MySkin.AuthorSite = "http://www.clockthemes.example"
        MySkin.AuthorMore = "Тема по умолчанию"

        'изменяем размер часов
        Me.Size = MySkin.Base.Size

        'задаём парметры
        MySetting.Theme = "DEFAULT"
    End Sub
#End Region

#Region "Загрузка темы"
    ''' <summary>
    ''' Подгрузка темы
    ''' </summary>
    ''' <param name="FileNameTheme">Имя файла темы в папке Themes</param>
    Public Sub LoadTheme(ByVal FileNameTheme As String)
        'сбрасываем тему по умолчанию
        If FileNameTheme.Trim().ToUpper = "DEFAULT" Then
            ' For the default theme the timer is paused, the old theme is dropped and rebuilt from
            ' resources, and ForceUpdate redraws at once without waiting for the next second.
            UpdateClock.Stop()
            MySkin = Nothing
            LoadDefaultTheme()
            ForceUpdate()
            UpdateClock.Start()
            Exit Sub
        End If

        'Поток для распаковки
        Dim ds As DeflateStream = Nothing

        'Поточки
        Dim ms As New MemoryStream

        ' A theme file is a Deflate-compressed BinaryFormatter stream holding a Theme, read from
        ' the Themes folder beside the executable.
        Try
            'распаковываем файл
            ds = New DeflateStream(New FileStream(Path.GetDirectoryName(Application.ExecutablePath) & "\Themes\" & FileNameTheme.Trim, FileMode.Open), CompressionMode.Decompress)

            ' ReadByte returns -1 at the end of the stream, so the loop copies the whole
            ' decompressed content into the memory buffer one byte at a time.
            Dim i As Integer = ds.ReadByte
            While i <> -1
                ms.WriteByte(CType(i, Byte))
                i = ds.ReadByte
            End While

            ms.Flush()
            ' The buffer is rewound so that deserialization starts from its first byte.
            ms.Position = 0L

            ' Type resolution during deserialization goes through ThemeBinder.
            Dim Bf As New BinaryFormatter With {.Binder = New ThemeBinder}
            'Запрещаем обновлять часы
            UpdateClock.Stop()
            ' If reading, deserializing or the cast throws, this assignment and the next line are
            ' skipped, so MySkin and MySetting.Theme keep their previous values.
            MySkin = CType(Bf.Deserialize(ms), Theme)

            'Задаём параметры
            MySetting.Theme = FileNameTheme.Trim.ToUpper
        Catch ex As Exception
        Finally
            'чистим поточки
            If ms IsNot Nothing Then ms.Close()
            'чистим поточки
            If ds IsNot Nothing Then ds.Close()
            ' MySkin is still Nothing only if no theme had loaded before a failure, for example a
            ' broken file at startup; the default theme then fills in, and the clock is redrawn
            ' and restarted either way.
            If MySkin Is Nothing Then LoadDefaultTheme()
            ForceUpdate()
            UpdateClock.Start()
        End Try
    End Sub

#End Region

#Region "Сохранение и подгрузка настроек"
    ''' <summary>
    ''' Reads AClock.cfg from beside the executable with XmlSerializer. OpenOrCreate creates an
    ''' empty file when none exists; deserializing it throws, the exception is swallowed, and
    ''' Finally falls back to a new CMySettings.
    ''' </summary>
    Public Sub LoadSettings()
        Dim FileNameSetting As String = Path.GetDirectoryName(Application.ExecutablePath) & "\AClock.cfg"

        'поточек
        Dim fStream As FileStream = Nothing

        'серилизатор
        Dim xs As XmlSerializer
        xs = New XmlSerializer(GetType(CMySettings))
        Try
            fStream = New FileStream(FileNameSetting, FileMode.OpenOrCreate)
            MySetting = TryCast(xs.Deserialize(fStream), CMySettings)
        Catch ex As Exception
        Finally
            'закрываем поток
            If fStream IsNot Nothing Then fStream.Close()
            ' This guarantees MySetting is non-null for every later caller, whatever happened in
            ' the Try block.
            If MySetting Is Nothing Then MySetting = New CMySettings
            fStream = Nothing
        End Try
        'освобождаем серилизатор
        xs = Nothing
    End Sub
    ''' <summary>
    ''' Runs on every MySetting.Change event. FileMode.Create truncates the old file before the
    ''' current settings are written, and write errors are swallowed.
    ''' </summary>
    Public Sub SaveSettings() Handles MySetting.Change
        Dim FileNameSetting As String = Path.GetDirectoryName(Application.ExecutablePath) & "\AClock.cfg"

        'поточек
        Dim fStream As FileStream = Nothing

        'серилизатор
        Dim xs As XmlSerializer
        xs = New XmlSerializer(GetType(CMySettings))
        Try
            fStream = New FileStream(FileNameSetting, FileMode.Create)
            xs.Serialize(fStream, MySetting)
        Catch ex As Exception
        Finally
            'закрываем поток
            If fStream IsNot Nothing Then fStream.Close()
            fStream = Nothing
        End Try
        'освобождаем серилизатор
        xs = Nothing
    End Sub
#End Region

    ''' <summary>
    ''' Order matters here: settings must load before the theme, because LoadTheme writes
    ''' MySetting.Theme, and the alignment object must be prepared before the first frame is drawn.
    ''' </summary>
    Private Sub FormClock_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        'Обязательно чтобы при запуске формы объект выравнивания был создан со всеми нужными нам параметрами
        FS.LineAlignment = StringAlignment.Center

        'загружаем настройки
        LoadSettings()

        'Подгружаем тему при запуске (тему не сохраняем)
        LoadTheme(MySetting.Theme)

        'прогружаем настройки
        Me.Location = MySetting.Location
        ' This assigns the shadowed byte Opacity, which stores the value back in MySetting and
        ' redraws if it differs from 255. Setting the Checked properties below raises their
        ' CheckedChanged or CheckStateChanged handlers, which apply the window styles; mnuTick
        ' only handles Click, so it is not triggered.
        Me.Opacity = MySetting.Opacity
        mnuTransparentForMouse.Checked = MySetting.TransparentForMouse
        mnuTopMost.Checked = MySetting.OnTop
        mnuLook.Checked = MySetting.Look
        mnuTick.Checked = MySetting.Tick
        mnuSimpleArrows.Checked = MySetting.SimpleArrows
        mnuUsedSecondArrow.Checked = MySetting.UseSecondArrow

        'форсированно обновляем часы
        ForceUpdate()
    End Sub

#Region "Обновление часов"
    ''' <summary>
    ''' While this flag is True, UpdateClock_Tick draws even if the second has not changed, and the
    ''' tick sound stays silent.
    ''' </summary>
    Private IsForceUpdate As Boolean = False

    Private _ScreenDC As IntPtr = IntPtr.Zero
    Private _MemDC As IntPtr = IntPtr.Zero
    Private _BitmapHandle As IntPtr = IntPtr.Zero
    Private _OldBitmapHandle As IntPtr = IntPtr.Zero
    Private _Size As Win32API.Size = Nothing
    Private _PointSource As Win32API.Point = Nothing
    Private _TopPos As Win32API.Point = Nothing
    Private _Blend As Win32API.BLENDFUNCTION = Nothing

    ''' <summary>
    ''' Выводим кадр на форму
    ''' </summary>
    Private Sub SetImage(ByVal Frame As Bitmap, ByVal Opacity As Byte)
        ' The form shows a copy of the frame because the caller disposes its buffer straight after
        ' this call. The previous background is disposed only after it has been replaced.
        Me.ClientSize = Frame.Size
        Dim OldImage As Image = Me.BackgroundImage
        Me.BackgroundImage = New Bitmap(Frame)
        If OldImage IsNot Nothing Then OldImage.Dispose()
        ' The byte 0–255 is converted to the base form's 0–1 scale; for example 128 / 255 gives
        ' about 0.502.
        MyBase.Opacity = Opacity / 255
    End Sub

    ''' <summary>
    ''' Draws one frame outside the timer and then clears the flag, so later timer ticks go back to
    ''' the once-per-second check.
    ''' </summary>
    Private Sub ForceUpdate()
        IsForceUpdate = True
        UpdateClock_Tick()
        IsForceUpdate = False
    End Sub

    ''' <summary>
    ''' рисуем часики
    ''' </summary>
    Private Sub UpdateClock_Tick() Handles UpdateClock.Tick
        'перерисовываем только тогда когда текущее время отличается от последнего
        If CurrentTime = Now.ToString And Not IsForceUpdate Then Exit Sub
        ' Now.ToString includes seconds, so extra timer ticks within the same second return early
        ' above, and a frame is drawn at most once per second unless forced.
        CurrentTime = Now.ToString

        ' The tick sound plays only on timer-driven redraws, never on forced ones.
        If Not IsForceUpdate And MySetting.Tick Then TickPlayer.Play()

        'Используем буффер при отрисовки
        ClockBitmap = New Bitmap(MySkin.Base)
        ' Each frame starts from a fresh copy of the theme base, so the theme image itself is
        ' never drawn on.
        ClockGraphics = Graphics.FromImage(ClockBitmap)

        With ClockGraphics
            .SmoothingMode = SmoothingMode.AntiAlias

            .TextRenderingHint = TextRenderingHint.AntiAlias

#Region "Рисуем текст"
            ' The text box is centred on the canvas and then shifted: x = (W - w) / 2 + OffsetX
            ' and y = (H - h) / 2 - OffsetY. For example, W = 200, w = 100 and OffsetX = 10 give x
            ' = 60; a positive OffsetY moves the box up.
            If MySkin.UseUserText Then
                'отрисовываем текст задаваемый пользователем
                .ResetTransform()
                ' FS is shared by the text and the date, so the horizontal alignment is set again
                ' before each one. The vertical centring was set once in FormClock_Load.
                FS.Alignment = MySkin.[Text].Align

                .DrawString(MySetting.UserText, MySkin.[Text].Font, New SolidBrush(MySkin.[Text].Color), New RectangleF((ClockBitmap.Width - MySkin.[Text].Width) / 2 + MySkin.[Text].OffsetX, (ClockBitmap.Height - MySkin.[Text].Height) / 2 - MySkin.[Text].OffsetY, MySkin.[Text].Width, MySkin.[Text].Height), FS)
            End If
#End Region

#Region "Рисуем дату"
            If MySkin.UseDate Then
                'обрабатываем вывод даты
                .ResetTransform()
                FS.Alignment = MySkin.Date.Align

                ' If the theme's date format makes Format or DrawString throw, only the date is
                ' left out of this frame.
                Try
                    .DrawString(Format(Now, MySkin.Date.Format), MySkin.Date.Font, New SolidBrush(MySkin.Date.Color), New RectangleF((ClockBitmap.Width - MySkin.Date.Width) / 2 + MySkin.Date.OffsetX, (ClockBitmap.Height - MySkin.Date.Height) / 2 - MySkin.Date.OffsetY, MySkin.Date.Width, MySkin.Date.Height), FS)
                Catch
                End Try
            End If 'обрабатываем вывод даты
#End Region

#Region "Рисуем часовую стрелку"
            If MySkin.UseHour Then
                .ResetTransform()
                ' The origin moves to the canvas centre plus the hand offset, so the rotation
                ' below turns the hand about that point.
                .TranslateTransform(ClockBitmap.Width / 2 + MySkin.Hour.OffsetX, ClockBitmap.Height / 2 - MySkin.Hour.OffsetY)
                ' Rotation is in degrees clockwise from 12. Now.Hour runs 0–23, and 15 h gives
                ' 450°, which is the same as 90°. With HourDependsOnMinute, 3:30 gives 90 + 15 +
                ' 0.1 = 105.1°.
                .RotateTransform(Now.Hour * 30.0F + If(MySkin.HourDependsOnMinute, Now.Minute * 0.5F, 0.0F) + 0.1F)

                ' Before rotation the hand points up along negative Y: the line runs from -OffsetZ
                ' to -(Lenght + OffsetZ), and the image is centred horizontally with its bottom
                ' edge at -OffsetZ. The line is used when there is no image or SimpleArrows is on,
                ' and SimpleDisabled suppresses it.
                If MySkin.Hour.Image Is Nothing Or MySetting.SimpleArrows Then
                    ' рисуем линию
                    If Not MySkin.Hour.SimpleDisabled Then .DrawLine(New Pen(MySkin.Hour.Color, MySkin.Hour.Width), 0, -MySkin.Hour.OffsetZ, 0, -MySkin.Hour.Lenght - MySkin.Hour.OffsetZ)
                Else
                    .DrawImage(MySkin.Hour.Image, CSng(MySkin.Hour.Image.Width / -2), -MySkin.Hour.Image.Height - MySkin.Hour.OffsetZ, MySkin.Hour.Image.Width, MySkin.Hour.Image.Height)
                End If
            End If
#End Region

#Region "Рисуем минутную стрелку"
            If MySkin.UseMinute Then
                .ResetTransform()
                .TranslateTransform(ClockBitmap.Width / 2 + MySkin.Minute.OffsetX, ClockBitmap.Height / 2 - MySkin.Minute.OffsetY)
                ' Each minute adds 6°, so 15 minutes gives 90.1°. The hand jumps once per minute
                ' instead of sweeping.
                .RotateTransform(Now.Minute * 6.0F + 0.1F)

                If MySkin.Minute.Image Is Nothing Or MySetting.SimpleArrows Then
                    ' рисуем линию
                    If Not MySkin.Minute.SimpleDisabled Then .DrawLine(New Pen(MySkin.Minute.Color, MySkin.Minute.Width), 0, -MySkin.Minute.OffsetZ, 0, -MySkin.Minute.Lenght - MySkin.Minute.OffsetZ)
                Else
                    .DrawImage(MySkin.Minute.Image, CSng(MySkin.Minute.Image.Width / -2), -MySkin.Minute.Image.Height - MySkin.Minute.OffsetZ, MySkin.Minute.Image.Width, MySkin.Minute.Image.Height)
                End If
            End If
#End Region

#Region "Рисуем секундную стрелку"
            ' The second hand is drawn only when the theme provides it and the user has enabled
            ' it.
            If (MySkin.UseSecond And MySetting.UseSecondArrow) Then
                .ResetTransform()
                .TranslateTransform(ClockBitmap.Width / 2 + MySkin.Second.OffsetX, ClockBitmap.Height / 2 - MySkin.Second.OffsetY)
                ' Each second adds 6°, so 45 s gives 270.1°.
                .RotateTransform(Now.Second * 6.0F + 0.1F)

                If MySkin.Second.Image Is Nothing Or MySetting.SimpleArrows Then
                    ' рисуем линию
                    If Not MySkin.Second.SimpleDisabled Then .DrawLine(New Pen(MySkin.Second.Color, MySkin.Second.Width), 0, -MySkin.Second.OffsetZ, 0, -MySkin.Second.Lenght - MySkin.Second.OffsetZ)
                Else
                    .DrawImage(MySkin.Second.Image, CSng(MySkin.Second.Image.Width / -2), -MySkin.Second.Image.Height - MySkin.Second.OffsetZ, MySkin.Second.Image.Width, MySkin.Second.Image.Height)
                End If
            End If
#End Region

#Region "Рисуем шапку"
            ' The hat is drawn last, over the hands, centred on the canvas centre plus its own
            ' offsets.
            If MySkin.UseHat AndAlso MySkin.Hat IsNot Nothing Then
                .ResetTransform()
                .TranslateTransform(ClockBitmap.Width / 2 + MySkin.HatOffsetX, ClockBitmap.Height / 2 - MySkin.HatOffsetY)
                .DrawImage(MySkin.Hat, CSng(MySkin.Hat.Width / -2), CSng(MySkin.Hat.Height / -2), MySkin.Hat.Width, MySkin.Hat.Height)
            End If
#End Region

        End With

        'выводим кадр на форму
        SetImage(ClockBitmap, Me.Opacity)

        'уничтожаем буфер
        ClockGraphics.Dispose()
        ClockGraphics = Nothing

        ' SetImage has already copied the frame, so the buffer and its Graphics can be released
        ' here.
        ClockBitmap.Dispose()
        ClockBitmap = Nothing
    End Sub
#End Region

    ''' <summary>
    ''' The theme submenu is rebuilt every time the menu opens, so theme files added or removed
    ''' while the clock runs appear the next time it opens.
    ''' </summary>
    Private Sub MenuClock_Opening(ByVal sender As Object, ByVal e As CancelEventArgs) Handles MenuClock.Opening
        'заполняем тему
        mnuTheme.DropDownItems.Clear()

        'тема по умолчанию
        Dim t As ToolStripMenuItem = CType(mnuTheme.DropDownItems.Add("По умолчанию", Nothing, AddressOf mnuTheme_Click), ToolStripMenuItem)
        t.Tag = "Default"
        ' LoadTheme stores theme names trimmed and upper-cased, so the check marks compare against
        ' the upper-cased file name. A Tag of "Default" also becomes "DEFAULT" in LoadTheme.
        t.Checked = (MySetting.Theme = "DEFAULT")
        t = Nothing

        'выводим сепаратор
        mnuTheme.DropDownItems.Add("-")

        'перечисляем темы
        If Directory.Exists(Path.GetDirectoryName(Application.ExecutablePath) & "\Themes") Then
            ' Only *.sclk files directly inside Themes are listed. The menu shows each name
            ' without its extension, and the Tag keeps the full file name that LoadTheme opens.
            Dim a() As String = Directory.GetFiles(Path.GetDirectoryName(Application.ExecutablePath) & "\Themes", "*.sclk", SearchOption.TopDirectoryOnly)
            For i As Integer = 0 To a.Length - 1
                t = CType(mnuTheme.DropDownItems.Add(Path.GetFileNameWithoutExtension(a(i)), Nothing, AddressOf mnuTheme_Click), ToolStripMenuItem)
                t.Tag = Path.GetFileName(a(i))

                t.Checked = (MySetting.Theme = t.Tag.ToString.Trim.ToUpper)
                t = Nothing
            Next
        End If

        'проверяем на автозапуск
        Dim Reg As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
        ' Autorun counts as on when the Run value matches the full executable path, ignoring case
        ' and surrounding spaces. Changing Checked here raises mnuAutoRun_CheckedChanged, which
        ' writes the registry again to match.
        mnuAutoRun.Checked = (CStr(Reg.GetValue("AClock_StartUp", "")).Trim.ToUpper = Path.GetFullPath(Application.ExecutablePath).Trim.ToUpper)
        Reg.Close()
        Reg = Nothing

        'проверка на наличие редактора тем
        mnuThemeEditor.Enabled = File.Exists(Path.GetDirectoryName(Application.ExecutablePath) + "\AClock.ThemeEditor.exe")
    End Sub

    Private Sub FormClock_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        TrayClock.Visible = False
    End Sub

#Region "Управление часами"
    ''' <summary>
    ''' The cursor position inside the form when the left button went down; it anchors the drag.
    ''' </summary>
    Private _CurPos As System.Drawing.Point

    Private Sub FormClock_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseDown
        ' When the position lock (mnuLook) is checked, no drag anchor is taken.
        If Not mnuLook.Checked AndAlso e.Button = MouseButtons.Left Then _CurPos = e.Location
    End Sub

    Private Sub FormClock_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseUp
        If e.Button = MouseButtons.Left Then
            ' The final position is saved only when the button is released, not on every move.
            If MySetting IsNot Nothing Then MySetting.Location = Me.Location
            _CurPos = Nothing
        End If
    End Sub

    Private Sub FormClock_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseMove
        ' The form moves by the cursor's offset from the anchor. For example, an anchor at (10,10)
        ' and the mouse at (15,12) move the form by (5,2), which puts the anchor back under the
        ' cursor.
        If Not mnuLook.Checked AndAlso e.Button = MouseButtons.Left Then Me.Location += CType(e.Location - CType(_CurPos, System.Drawing.Size), System.Drawing.Size)
    End Sub

    Private Sub mnuExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuExit.Click
        ' The timer stops before the form closes, so no further frame is drawn.
        UpdateClock.Stop()
        Me.Close()
    End Sub

    Private Sub mnuTopMost_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTopMost.CheckedChanged
        Me.TopMost = mnuTopMost.Checked
        If MySetting IsNot Nothing Then MySetting.OnTop = Me.TopMost
    End Sub

    Private Sub mnuTransparentForMouse_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTransparentForMouse.CheckedChanged
        MySetting.TransparentForMouse = mnuTransparentForMouse.Checked
        If mnuTransparentForMouse.Checked Then
            ' Together with the layered style set in CreateParams, WS_EX_TRANSPARENT lets mouse
            ' clicks pass through the clock window.
            AddStyle(WS_EX_TRANSPARENT)
        Else
            RemoveStyle(WS_EX_TRANSPARENT)
        End If
    End Sub

    Private Sub mnuTheme_Click(ByVal sender As Object, ByVal e As EventArgs)
        ' Tag is either "Default" or a theme file name set when the menu opened; it is read
        ' late-bound through Object.
        LoadTheme(sender.tag)
    End Sub

#Region "Управление прозрачностью"
    Private Sub mnuTransparent100_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTransparent100.Click
        Me.Opacity = 255
    End Sub

    Private Sub mnuTransparent75_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTransparent75.Click
        ' 255 × 0.75 = 191.25, which becomes 191.
        Me.Opacity = CByte(255 * 0.75)
    End Sub

    Private Sub mnuTransparent50_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTransparent50.Click
        ' 127.5 becomes 128, because CByte rounds halves to the even value.
        Me.Opacity = CByte(255 * 0.5)
    End Sub

    Private Sub mnuTransparent25_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTransparent25.Click
        ' 63.75 becomes 64.
        Me.Opacity = CByte(255 * 0.25)
    End Sub

    Private Sub mnuTransparentOther_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTransparentOther.Click
        DialogTransparent.Show()
    End Sub
#End Region

    Private Sub mnuAutoRun_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mnuAutoRun.CheckedChanged
        'Запись в реестр для автозагрузки программ
        Dim Reg As RegistryKey = Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)

        ' Turning autorun off writes an empty value before deleting the AClock_StartUp entry from
        ' the Run key; turning it on stores the full executable path.
        If Not mnuAutoRun.Checked Then
            Reg.SetValue("AClock_StartUp", "", RegistryValueKind.String)
            Reg.DeleteValue("AClock_StartUp")
        Else
            Reg.SetValue("AClock_StartUp", Path.GetFullPath(Application.ExecutablePath), RegistryValueKind.String)
        End If
        Reg.Close()
        Reg = Nothing
    End Sub

    Private Sub mnuTransparent_DropDownOpening(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTransparent.DropDownOpening
        'делигирование выставления позиции чекед 
        mnuTransparent100.Checked = (CByte((Me.Opacity / 255) * 100) = 100)
        ' The byte opacity is mapped back to a percentage so that the fixed presets are
        ' recognised: 191 gives 74.9, which becomes 75; 128 gives 50; 64 gives 25.
        mnuTransparent75.Checked = (CByte((Me.Opacity / 255) * 100) = 75)
        mnuTransparent50.Checked = (CByte((Me.Opacity / 255) * 100) = 50)
        mnuTransparent25.Checked = (CByte((Me.Opacity / 255) * 100) = 25)

        ' "Other" is checked only when no preset percentage matches.
        mnuTransparentOther.Checked = Not mnuTransparent100.Checked And Not mnuTransparent75.Checked And Not mnuTransparent50.Checked And Not mnuTransparent25.Checked
    End Sub

    Private Sub mnuLook_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mnuLook.CheckedChanged
        If MySetting IsNot Nothing Then MySetting.Look = mnuLook.Checked
    End Sub

    Private Sub mnuTick_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTick.Click
        If MySetting IsNot Nothing Then MySetting.Tick = mnuTick.Checked
    End Sub

    Private Sub mnuSimpleArrows_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mnuSimpleArrows.CheckedChanged
        If MySetting IsNot Nothing Then MySetting.SimpleArrows = mnuSimpleArrows.Checked
    End Sub

    Private Sub mnuUsedSecondArrow_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mnuUsedSecondArrow.CheckStateChanged
        If MySetting IsNot Nothing Then MySetting.UseSecondArrow = mnuUsedSecondArrow.Checked
    End Sub

    Private Sub mnuThemeEditor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuThemeEditor.Click
        'запускаем редактор тем
        Shell("""" & Path.GetDirectoryName(Application.ExecutablePath) & "\AClock.ThemeEditor.exe""", AppWinStyle.NormalFocus)
    End Sub

    Private Sub mnuACLockAbout_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuACLockAbout.Click
        DialogAbout.Show()
    End Sub

    Private Sub mnuChangeUserText_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuChangeUserText.Click
        DialogCaption.Show()
    End Sub

    Sub AddStyle(ByVal Style As Integer)
        ' Reads the current extended style and ORs in the new bits, so other styles are kept; for
        ' example &H80000 Or &H20 gives &H80020.
        SetWindowLong(Me.Handle, GWL_EXSTYLE, GetWindowLong(Me.Handle, GWL_EXSTYLE) Or Style)
    End Sub

    Sub RemoveStyle(ByVal Style As Integer)
        ' And Not clears only the given bits.
        SetWindowLong(Me.Handle, GWL_EXSTYLE, GetWindowLong(Me.Handle, GWL_EXSTYLE) And Not Style)
    End Sub
#End Region

    ''' <summary>
    ''' Включение прозрачности
    ''' </summary>
    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        Get
            Dim param As CreateParams = MyBase.CreateParams
            ' WS_EX_LAYERED is added when the window handle is created; the opacity and the mouse
            ' pass-through both depend on it.
            param.ExStyle = param.ExStyle Or WS_EX_LAYERED
            Return param
        End Get
    End Property

    Private _Opacity As Byte = 255
    ''' <summary>
    ''' A byte opacity (0–255) hides the base Form.Opacity. The setter does nothing when the value
    ''' is unchanged; otherwise it stores the value in MySetting and redraws, and SetImage passes it
    ''' on to the base property. MySetting must not be Nothing when it is set.
    ''' </summary>
    Public Shadows Property Opacity As Byte
        Get
            Return _Opacity
        End Get
        Set(ByVal value As Byte)
            If Not _Opacity = value Then
                _Opacity = value
                MySetting.Opacity = value
                ForceUpdate()
            End If
        End Set
    End Property
#End Region

End Class
