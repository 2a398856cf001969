' Renders a live preview of a clock theme and lets the user edit that theme through form controls.
' Control handlers write slider, combo, text and dialog values into the shared MySkin object and
' load or clear its images. Some handlers call MySkinPreview.Refresh themselves, because the paint
' handler reads those controls directly. MySkinPreview_Paint redraws each enabled layer from
' MySkin in a fixed order: base, user text, date, hour hand, minute hand, second hand, then hat.
' Each layer can also draw a colored guide grid, and all positions are measured from the center of
' the preview, with X offsets moving right and Y offsets moving up.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Drawing.Text
Imports ACLock.Theme

Partial Public Class FormThemeEditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Layers are drawn in the listed order, so later ones cover earlier ones: the hands lie over
    ''' the base, text and date, and the hat covers the hand pivots. A layer appears only when its
    ''' skin flag is set and its "visible layer" checkbox is ticked. Its grid is in a separate block
    ''' with its own checkbox, so a grid can be shown while the layer itself is hidden. Pens and
    ''' brushes are built from the skin's current values on each paint.
    ''' </summary>
    Private Sub MySkinPreview_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MySkinPreview.Paint
        Dim g As Graphics = e.Graphics
        ' Antialiasing for shapes and text smooths the edges of rotated hand lines, images and
        ' strings in the preview.
        g.SmoothingMode = SmoothingMode.AntiAlias
        g.TextRenderingHint = TextRenderingHint.AntiAlias
        ' Draw Base
        If MySkin.UseBase AndAlso MySkin.Base IsNot Nothing Then
            If chkBaseVisibleLayer.Checked Then
                ' Moves the origin to the preview center so that drawing at minus half the image
                ' size centers it. For a 300x300 preview and a 200x200 base, the origin is
                ' (150,150) and the image spans 50 to 250 on both axes.
                g.TranslateTransform(MySkinPreview.Width / 2, MySkinPreview.Height / 2)
                g.DrawImage(MySkin.Base, CSng(MySkin.Base.Width / -2), CSng(MySkin.Base.Height / -2), MySkin.Base.Width, MySkin.Base.Height)
            End If
            If chkBaseVisibleGrid.Checked Then
                ' The translation from the base layer would otherwise shift the grid; the reset
                ' puts coordinates back in plain preview pixels.
                g.ResetTransform()
                ' The four lines trace the base image's bounding box across the whole preview: top
                ' at (H - h) / 2 and bottom at that plus h, with left and right worked out the
                ' same way from the widths. In the 300 and 200 example they fall at 50 and 250.
                g.DrawLine(New Pen(Color.FromArgb(100, 150, 0, 0)), 0, CSng((MySkinPreview.Height - MySkin.Base.Height) / 2), MySkinPreview.Width, CSng((MySkinPreview.Height - MySkin.Base.Height) / 2))
                g.DrawLine(New Pen(Color.FromArgb(100, 150, 0, 0)), 0, CSng((MySkinPreview.Height - MySkin.Base.Height) / 2 + MySkin.Base.Height), MySkinPreview.Width, CSng((MySkinPreview.Height - MySkin.Base.Height) / 2 + MySkin.Base.Height))
                g.DrawLine(New Pen(Color.FromArgb(100, 150, 0, 0)), CSng((MySkinPreview.Width - MySkin.Base.Width) / 2), 0, CSng((MySkinPreview.Width - MySkin.Base.Width) / 2), MySkinPreview.Height)
                g.DrawLine(New Pen(Color.FromArgb(100, 150, 0, 0)), CSng((MySkinPreview.Width - MySkin.Base.Width) / 2 + MySkin.Base.Width), 0, CSng((MySkinPreview.Width - MySkin.Base.Width) / 2 + MySkin.Base.Width), MySkinPreview.Height)
            End If
        End If
        ' Draw User custom text
        If MySkin.UseUserText Then
            If chkTextVisibleLayer.Checked Then
                ' Each layer resets the transform first, because translations and rotations
                ' accumulate on the Graphics object between layers.
                g.ResetTransform()
                ' FS is shared by the text and date layers, so its alignment is set right before
                ' each DrawString. The alignment places the string horizontally inside the layout
                ' rectangle.
                FS.Alignment = MySkin.Text.Align
                ' The layout rectangle is the text box centered in the preview and then shifted: X
                ' adds OffsetX, and Y subtracts OffsetY so that positive values move it up. For a
                ' 300x300 preview, a 100x40 box, OffsetX 10 and OffsetY 20, the rectangle starts
                ' at (110, 110). The string is the editor's sample from txtTextSample, not a value
                ' stored in the skin.
                g.DrawString(txtTextSample.Text, MySkin.Text.Font, New SolidBrush(MySkin.Text.Color), _
                             New RectangleF((MySkinPreview.Width - MySkin.Text.Width) / 2 + MySkin.Text.OffsetX, _
                                            (MySkinPreview.Height - MySkin.Text.Height) / 2 - MySkin.Text.OffsetY, MySkin.Text.Width, MySkin.Text.Height), FS)
            End If
            If chkTextVisibleGrid.Checked Then
                g.ResetTransform()
                ' The grid uses the same formula as the text rectangle, so its four lines outline
                ' exactly the box the string is laid out in.
                g.DrawLine(New Pen(Color.FromArgb(150, 0, 70, 0)), 0, (MySkinPreview.Height - MySkin.Text.Height) / 2 - MySkin.Text.OffsetY, MySkinPreview.Width, (MySkinPreview.Height - MySkin.Text.Height) / 2 - MySkin.Text.OffsetY)
                g.DrawLine(New Pen(Color.FromArgb(150, 0, 70, 0)), 0, (MySkinPreview.Height - MySkin.Text.Height) / 2 - MySkin.Text.OffsetY + MySkin.Text.Height, MySkinPreview.Width, (MySkinPreview.Height - MySkin.Text.Height) / 2 - MySkin.Text.OffsetY + MySkin.Text.Height)
                g.DrawLine(New Pen(Color.FromArgb(150, 0, 70, 0)), (MySkinPreview.Width - MySkin.Text.Width) / 2 + MySkin.Text.OffsetX, 0, (MySkinPreview.Width - MySkin.Text.Width) / 2 + MySkin.Text.OffsetX, MySkinPreview.Height)
                g.DrawLine(New Pen(Color.FromArgb(150, 0, 70, 0)), (MySkinPreview.Width - MySkin.Text.Width) / 2 + MySkin.Text.OffsetX + MySkin.Text.Width, 0, (MySkinPreview.Width - MySkin.Text.Width) / 2 + MySkin.Text.OffsetX + MySkin.Text.Width, MySkinPreview.Height)
            End If
        End If
        ' Draw Date
        If MySkin.UseDate Then
            If chkDateVisibleLayer.Checked Then
                g.ResetTransform()
                ' The date layer follows the same rectangle and offset rules as the user text,
                ' with its own size, offsets and alignment.
                FS.Alignment = MySkin.Date.Align
                Try
                    ' The string is the current time formatted with the skin's pattern, so the
                    ' preview shows the pattern applied at the moment of painting.
                    g.DrawString(Format(Now(), MySkin.Date.Format), MySkin.Date.Font, New SolidBrush(MySkin.Date.Color), _
                                  New RectangleF((MySkinPreview.Width - MySkin.Date.Width) / 2 + MySkin.Date.OffsetX, _
                                                 (MySkinPreview.Height - MySkin.Date.Height) / 2 - MySkin.Date.OffsetY, MySkin.Date.Width, MySkin.Date.Height), FS)
                Catch ex As Exception
                    ' A pattern that Format rejects throws. The fallback draws a fixed message in
                    ' the same font, color and rectangle, so the rest of the preview still paints
                    ' while the pattern is being edited.
                    g.DrawString("Неверный формат", MySkin.Date.Font, New SolidBrush(MySkin.Date.Color), _
                  New RectangleF((MySkinPreview.Width - MySkin.Date.Width) / 2 + MySkin.Date.OffsetX, _
                                 (MySkinPreview.Height - MySkin.Date.Height) / 2 - MySkin.Date.OffsetY, MySkin.Date.Width, MySkin.Date.Height), FS)
                End Try
            End If
            If chkDateVisibleGrid.Checked Then
                g.ResetTransform()
                ' The date grid outlines the date rectangle with the same formula used for its
                ' layout rectangle.
                g.DrawLine(New Pen(Color.FromArgb(150, 100, 150, 0)), 0, (MySkinPreview.Height - MySkin.Date.Height) / 2 - MySkin.Date.OffsetY, MySkinPreview.Width, (MySkinPreview.Height - MySkin.Date.Height) / 2 - MySkin.Date.OffsetY)
                g.DrawLine(New Pen(Color.FromArgb(150, 100, 150, 0)), 0, (MySkinPreview.Height - MySkin.Date.Height) / 2 - MySkin.Date.OffsetY + MySkin.Date.Height, MySkinPreview.Width, (MySkinPreview.Height - MySkin.Date.Height) / 2 - MySkin.Date.OffsetY + MySkin.Date.Height)
                g.DrawLine(New Pen(Color.FromArgb(150, 100, 150, 0)), (MySkinPreview.Width - MySkin.Date.Width) / 2 + MySkin.Date.OffsetX, 0, (MySkinPreview.Width - MySkin.Date.Width) / 2 + MySkin.Date.OffsetX, MySkinPreview.Height)
                g.DrawLine(New Pen(Color.FromArgb(150, 100, 150, 0)), (MySkinPreview.Width - MySkin.Date.Width) / 2 + MySkin.Date.OffsetX + MySkin.Date.Width, 0, (MySkinPreview.Width - MySkin.Date.Width) / 2 + MySkin.Date.OffsetX + MySkin.Date.Width, MySkinPreview.Height)
            End If
        End If
        ' Draw Hour
        If MySkin.UseHour Then
            If chkHourVisibleLayer.Checked Then
                g.ResetTransform()
                ' The origin becomes the hand's pivot: the preview center plus OffsetX, minus
                ' OffsetY so that a positive Y raises the pivot.
                g.TranslateTransform(MySkinPreview.Width / 2 + MySkin.Hour.OffsetX, MySkinPreview.Height / 2 - MySkin.Hour.OffsetY)
                ' The angle comes from the editor's trackbar rather than the skin, in degrees
                ' measured clockwise on screen. The added 0.1 means a slider value of 0 still
                ' rotates by 0.1 degree.
                g.RotateTransform(tbHourRotate.Value + 0.1F)
                ' The plain line is used when the image is hidden by the checkbox or none is
                ' loaded. If SimpleDisabled is also set, such a hand draws nothing.
                If chkHourImgHide.Checked Or MySkin.Hour.Image Is Nothing Then
                    If Not MySkin.Hour.SimpleDisabled Then
                        ' Before rotation the line points straight up from the pivot (negative Y),
                        ' and OffsetZ shifts both ends along the hand. With Lenght 80 and OffsetZ
                        ' -10, the line runs from y=10 to y=-70, leaving a 10-pixel tail behind
                        ' the pivot.
                        g.DrawLine(New Pen(MySkin.Hour.Color, MySkin.Hour.Width), 0, -MySkin.Hour.OffsetZ, 0, -MySkin.Hour.Lenght - MySkin.Hour.OffsetZ)
                    End If
                Else
                    ' The image is centered horizontally on the pivot, with its bottom edge at
                    ' -OffsetZ, so it extends upward by its own height. OffsetZ moves it along the
                    ' hand the same way it moves the line, while Lenght and Width have no effect
                    ' here.
                    g.DrawImage(MySkin.Hour.Image, CSng(MySkin.Hour.Image.Width / -2), -MySkin.Hour.Image.Height - MySkin.Hour.OffsetZ, MySkin.Hour.Image.Width, MySkin.Hour.Image.Height)
                End If
            End If
            If chkHourVisibleGrid.Checked Then
                g.ResetTransform()
                ' Grid 
                g.DrawLine(New Pen(Color.FromArgb(100, 0, 0, 120)), CSng(MySkinPreview.Width / 2 + MySkin.Hour.OffsetX), 0, CSng(MySkinPreview.Width / 2 + MySkin.Hour.OffsetX), Me.Height)
                g.DrawLine(New Pen(Color.FromArgb(100, 0, 0, 120)), 0, CSng(MySkinPreview.Height / 2 - MySkin.Hour.OffsetY), Me.Width, CSng(MySkinPreview.Height / 2 - MySkin.Hour.OffsetY))
            End If
        End If
        ' Draw Minute
        If MySkin.UseMinute Then
            If chkMinuteVisibleLayer.Checked Then
                g.ResetTransform()
                ' The minute hand uses the same pivot, rotation and image-or-line rules as the
                ' hour hand, with its own trackbar and skin values.
                g.TranslateTransform(MySkinPreview.Width / 2 + MySkin.Minute.OffsetX, MySkinPreview.Height / 2 - MySkin.Minute.OffsetY)
                g.RotateTransform(tbMinuteRotate.Value + 0.1F)
                If chkMinuteImgHide.Checked Or MySkin.Minute.Image Is Nothing Then
                    If Not MySkin.Minute.SimpleDisabled Then
                        g.DrawLine(New Pen(MySkin.Minute.Color, MySkin.Minute.Width), 0, -MySkin.Minute.OffsetZ, 0, -MySkin.Minute.Lenght - MySkin.Minute.OffsetZ)
                    End If
                Else
                    g.DrawImage(MySkin.Minute.Image, CSng(MySkin.Minute.Image.Width / -2), -MySkin.Minute.Image.Height - MySkin.Minute.OffsetZ, MySkin.Minute.Image.Width, MySkin.Minute.Image.Height)
                End If
            End If
            If chkMinuteVisibleGrid.Checked Then
                g.ResetTransform()
                ' Grid 
                g.DrawLine(New Pen(Color.FromArgb(100, 0, 0, 120)), CSng(MySkinPreview.Width / 2 + MySkin.Minute.OffsetX), 0, CSng(MySkinPreview.Width / 2 + MySkin.Minute.OffsetX), Me.Height)
                g.DrawLine(New Pen(Color.FromArgb(100, 0, 0, 120)), 0, CSng(MySkinPreview.Height / 2 - MySkin.Minute.OffsetY), Me.Width, CSng(MySkinPreview.Height / 2 - MySkin.Minute.OffsetY))
            End If
        End If
        ' Draw Second
        If MySkin.UseSecond Then
            If chkSecondVisibleLayer.Checked Then
                g.ResetTransform()
                ' The second hand repeats the hour-hand drawing rules with tbSecondRotate and
                ' MySkin.Second.
                g.TranslateTransform(MySkinPreview.Width / 2 + MySkin.Second.OffsetX, MySkinPreview.Height / 2 - MySkin.Second.OffsetY)
                g.RotateTransform(tbSecondRotate.Value + 0.1F)
                If chkSecondImgHide.Checked Or MySkin.Second.Image Is Nothing Then
                    If Not MySkin.Second.SimpleDisabled Then
                        g.DrawLine(New Pen(MySkin.Second.Color, MySkin.Second.Width), 0, -MySkin.Second.OffsetZ, 0, -MySkin.Second.Lenght - MySkin.Second.OffsetZ)
                    End If
                Else
                    g.DrawImage(MySkin.Second.Image, CSng(MySkin.Second.Image.Width / -2), -MySkin.Second.Image.Height - MySkin.Second.OffsetZ, MySkin.Second.Image.Width, MySkin.Second.Image.Height)
                End If
            End If
            If chkSecondVisibleGrid.Checked Then
                g.ResetTransform()
                ' Grid 
                g.DrawLine(New Pen(Color.FromArgb(100, 0, 0, 120)), CSng(MySkinPreview.Width / 2 + MySkin.Second.OffsetX), 0, CSng(MySkinPreview.Width / 2 + MySkin.Second.OffsetX), Me.Height)
                g.DrawLine(New Pen(Color.FromArgb(100, 0, 0, 120)), 0, CSng(MySkinPreview.Height / 2 - MySkin.Second.OffsetY), Me.Width, CSng(MySkinPreview.Height / 2 - MySkin.Second.OffsetY))
            End If
        End If
        ' Draw Hat
        If MySkin.UseHat AndAlso MySkin.Hat IsNot Nothing Then
            If chkHatVisibleLayer.Checked Then
                g.ResetTransform()
                ' The hat is centered on a point offset from the preview center by HatOffsetX and
                ' HatOffsetY, with Y pointing up. It is never rotated, unlike the hands it sits
                ' over.
                g.TranslateTransform(MySkinPreview.Width / 2 + MySkin.HatOffsetX, MySkinPreview.Height / 2 - MySkin.HatOffsetY)
                g.DrawImage(MySkin.Hat, CSng(MySkin.Hat.Width / -2), CSng(MySkin.Hat.Height / -2), MySkin.Hat.Width, MySkin.Hat.Height)
            End If
            If chkHatVisibleGrid.Checked Then
                g.ResetTransform()
                ' Grid 
                g.DrawLine(New Pen(Color.FromArgb(100, 0, 0, 100)), CSng(MySkinPreview.Width / 2 + MySkin.HatOffsetX), 0, CSng(MySkinPreview.Width / 2 + MySkin.HatOffsetX), Me.Height)
                g.DrawLine(New Pen(Color.FromArgb(100, 0, 0, 100)), 0, CSng(MySkinPreview.Height / 2 - MySkin.HatOffsetY), Me.Width, CSng(MySkinPreview.Height / 2 - MySkin.HatOffsetY))
            End If
        End If
    End Sub

    Private Sub btnBaseLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBaseLoad.Click
        ' Nothing changes if the dialog is cancelled.
        If DialogOpenImage.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                ' The file is opened once just to check its size. That bitmap is disposed
                ' afterwards, and a second FromFile creates the separate image object that the
                ' skin keeps.
                Dim bmp As Bitmap = System.Drawing.Image.FromFile(DialogOpenImage.FileName)
                ' A base must be 50 to 250 pixels on each side. Anything outside that range leaves
                ' the current base unchanged and only shows the message.
                If bmp.Width < 50 Or bmp.Width > 250 Or bmp.Height < 50 Or bmp.Height > 250 Then
                    MsgBox("Изображение имеет неверные размеры", MsgBoxStyle.Exclamation, "Открыть изображение")
                Else
                    MySkin.Base = System.Drawing.Image.FromFile(DialogOpenImage.FileName)
                End If
                bmp.Dispose()
                bmp = Nothing
            Catch ex As Exception
                ' Any exception, including the OutOfMemoryException that Image.FromFile raises for
                ' data it cannot decode, is reported as the file not being an image.
                MsgBox("Файл не является изображением", MsgBoxStyle.Exclamation, "Открыть изображение")
            End Try
        End If
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Me.Close()
    End Sub

    Private Sub btnBaseClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBaseClear.Click
        ' With the image set to Nothing, the paint handler skips both the base layer and its grid.
        MySkin.Base = Nothing
    End Sub

    Private Sub chkBaseVisibleLayer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBaseVisibleLayer.CheckedChanged
        ' The visibility checkbox handlers only repaint, because the paint handler reads the
        ' checkbox states directly.
        MySkinPreview.Refresh()
    End Sub

    Private Sub chkBaseVisibleGrid_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBaseVisibleGrid.CheckedChanged
        MySkinPreview.Refresh()
    End Sub

    Private Sub btnHatLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHatLoad.Click
        ' The hat is loaded the same way as the base, but its lower size bound is 1 pixel instead
        ' of 50.
        If DialogOpenImage.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                Dim bmp As Bitmap = System.Drawing.Image.FromFile(DialogOpenImage.FileName)
                If bmp.Width < 1 Or bmp.Width > 250 Or bmp.Height < 1 Or bmp.Height > 250 Then
                    MsgBox("Изображение имеет неверные размеры", MsgBoxStyle.Exclamation, "Открыть изображение")
                Else
                    MySkin.Hat = System.Drawing.Image.FromFile(DialogOpenImage.FileName)
                End If
                bmp.Dispose()
                bmp = Nothing
            Catch ex As Exception
                MsgBox("Файл не является изображением", MsgBoxStyle.Exclamation, "Открыть изображение")
            End Try
        End If
    End Sub

    Private Sub btnHatClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHatClear.Click
        ' With the hat set to Nothing, the paint handler skips the hat layer and its grid.
        MySkin.Hat = Nothing
    End Sub

    Private Sub tbHatOffsetX_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbHatOffsetX.ValueChanged
        ' The hat offsets are stored in the skin and read by the paint handler as the hat's center
        ' shift from the preview center.
        MySkin.HatOffsetX = tbHatOffsetX.Value
    End Sub

    Private Sub chkHatVisibleGrid_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHatVisibleGrid.CheckedChanged
        MySkinPreview.Refresh()
    End Sub

    Private Sub chkHatVisibleLayer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHatVisibleLayer.CheckedChanged
        MySkinPreview.Refresh()
    End Sub

    Private Sub tbSecondRotate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSecondRotate.ValueChanged
        ' Rotation exists only in the editor: the paint handler reads this trackbar, so the
        ' handler must repaint to show a new angle. The label shows the angle as text.
        MySkinPreview.Refresh()
        lblSecondRotateValue.Text = tbSecondRotate.Value
    End Sub

    Private Sub tbHatOffsetY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbHatOffsetY.ValueChanged
        MySkin.HatOffsetY = tbHatOffsetY.Value
    End Sub

    Private Sub chkSecondVisibleLayer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSecondVisibleLayer.CheckedChanged
        MySkinPreview.Refresh()
    End Sub

    Private Sub chkSecondVisibleGrid_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSecondVisibleGrid.CheckedChanged
        MySkinPreview.Refresh()
    End Sub

    Private Sub tbSecondOpacity_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSecondOpacity.ValueChanged
        ' FromArgb(alpha, color) keeps the current red, green and blue and replaces only alpha, so
        ' opacity and hue are edited independently. The trackbar value has to stay within 0 to
        ' 255, or FromArgb throws.
        MySkin.Second.Color = Color.FromArgb(tbSecondOpacity.Value, MySkin.Second.Color)
    End Sub

    Private Sub tbSecondLenght_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSecondLenght.ValueChanged
        ' Lenght sets how long the plain line is; image hands take their length from the image
        ' height instead.
        MySkin.Second.Lenght = tbSecondLenght.Value
    End Sub

    Private Sub tbSecondWidth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSecondWidth.ValueChanged
        ' Width is the pen width of the plain line only.
        MySkin.Second.Width = tbSecondWidth.Value
    End Sub

    Private Sub tbSecondOffsetX_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSecondOffsetX.ValueChanged
        MySkin.Second.OffsetX = tbSecondOffsetX.Value
    End Sub

    Private Sub tbSecondOffsetY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSecondOffsetY.ValueChanged
        MySkin.Second.OffsetY = tbSecondOffsetY.Value
    End Sub

    Private Sub tbSecondOffsetZ_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbSecondOffsetZ.ValueChanged
        ' OffsetZ slides the hand along its own axis, as traced in the paint handler.
        MySkin.Second.OffsetZ = tbSecondOffsetZ.Value
    End Sub

    Private Sub pbSecondColorValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbSecondColorValue.Click
        ' The dialog opens on the current color. On OK, the chosen RGB is combined with the
        ' existing alpha, so picking a color does not reset the opacity set by the trackbar.
        DialogSelectColor.Color = MySkin.Second.Color
        If DialogSelectColor.ShowDialog() = Windows.Forms.DialogResult.OK Then
            MySkin.Second.Color = Color.FromArgb(MySkin.Second.Color.A, DialogSelectColor.Color)
        End If
    End Sub

    Private Sub tbMinuteRotate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbMinuteRotate.ValueChanged
        ' The minute angle, like the second's, is read from the trackbar during paint, so the
        ' handler repaints and updates the label.
        MySkinPreview.Refresh()
        lblMinuteRotateValue.Text = tbMinuteRotate.Value
    End Sub

    Private Sub tbMinuteOffsetZ_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbMinuteOffsetZ.ValueChanged
        ' The minute sliders copy their values straight into MySkin.Minute; each has the same
        ' effect as its second-hand counterpart.
        MySkin.Minute.OffsetZ = tbMinuteOffsetZ.Value
    End Sub

    Private Sub tbMinuteOffsetY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbMinuteOffsetY.ValueChanged
        MySkin.Minute.OffsetY = tbMinuteOffsetY.Value
    End Sub

    Private Sub tbMinuteOffsetX_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbMinuteOffsetX.ValueChanged
        MySkin.Minute.OffsetX = tbMinuteOffsetX.Value
    End Sub

    Private Sub tbMinuteWidth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbMinuteWidth.ValueChanged
        MySkin.Minute.Width = tbMinuteWidth.Value
    End Sub

    Private Sub tbMinuteLenght_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbMinuteLenght.ValueChanged
        MySkin.Minute.Lenght = tbMinuteLenght.Value
    End Sub

    Private Sub tbMinuteOpacity_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbMinuteOpacity.ValueChanged
        ' The minute color changes its opacity only, keeping the same RGB.
        MySkin.Minute.Color = Color.FromArgb(tbMinuteOpacity.Value, MySkin.Minute.Color)
    End Sub

    Private Sub pbMinuteColorValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbMinuteColorValue.Click
        DialogSelectColor.Color = MySkin.Minute.Color
        If DialogSelectColor.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Minute colors are picked the same way as second-hand colors, keeping the current
            ' alpha.
            MySkin.Minute.Color = Color.FromArgb(MySkin.Minute.Color.A, DialogSelectColor.Color)
        End If
    End Sub

    Private Sub chkMinuteVisibleGrid_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMinuteVisibleGrid.CheckedChanged
        MySkinPreview.Refresh()
    End Sub

    Private Sub chkMinuteVisibleLayer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMinuteVisibleLayer.CheckedChanged
        MySkinPreview.Refresh()
    End Sub

    Private Sub tbHourRotate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbHourRotate.ValueChanged
        ' The hour angle is preview-only, like the other hands, so the handler repaints and
        ' mirrors the value in the label.
        MySkinPreview.Refresh()
        lblHourRotateValue.Text = tbHourRotate.Value
    End Sub

    Private Sub tbHourOffsetZ_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbHourOffsetZ.ValueChanged
        ' The hour sliders write into MySkin.Hour with the same meaning as the minute and second
        ' sliders.
        MySkin.Hour.OffsetZ = tbHourOffsetZ.Value
    End Sub

    Private Sub tbHourOffsetY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbHourOffsetY.ValueChanged
        MySkin.Hour.OffsetY = tbHourOffsetY.Value
    End Sub

    Private Sub tbHourOffsetX_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbHourOffsetX.ValueChanged
        MySkin.Hour.OffsetX = tbHourOffsetX.Value
    End Sub

    Private Sub tbHourWidth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbHourWidth.ValueChanged
        MySkin.Hour.Width = tbHourWidth.Value
    End Sub

    Private Sub tbHourLenght_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbHourLenght.ValueChanged
        MySkin.Hour.Lenght = tbHourLenght.Value
    End Sub

    Private Sub pbHourColorValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbHourColorValue.Click
        DialogSelectColor.Color = MySkin.Hour.Color
        If DialogSelectColor.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Hour colors are picked the same way, keeping the current alpha.
            MySkin.Hour.Color = Color.FromArgb(MySkin.Hour.Color.A, DialogSelectColor.Color)
        End If
    End Sub

    Private Sub chkHourVisibleGrid_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHourVisibleGrid.CheckedChanged
        MySkinPreview.Refresh()
    End Sub

    Private Sub chkHourVisibleLayer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHourVisibleLayer.CheckedChanged
        MySkinPreview.Refresh()
    End Sub

    Private Sub tbHourOpacity_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbHourOpacity.ValueChanged
        ' The hour color changes its opacity only, keeping the same RGB.
        MySkin.Hour.Color = Color.FromArgb(tbHourOpacity.Value, MySkin.Hour.Color)
    End Sub

    Private Sub tbTextHeight_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbTextHeight.ValueChanged
        ' Height and width set the size of the text layout rectangle and of its grid outline, both
        ' centered before the offsets are applied.
        MySkin.Text.Height = tbTextHeight.Value
    End Sub

    Private Sub tbTextWidth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbTextWidth.ValueChanged
        MySkin.Text.Width = tbTextWidth.Value
    End Sub

    Private Sub tbTextOffsetY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbTextOffsetY.ValueChanged
        MySkin.Text.OffsetY = tbTextOffsetY.Value
    End Sub

    Private Sub tbTextOffsetX_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbTextOffsetX.ValueChanged
        MySkin.Text.OffsetX = tbTextOffsetX.Value
    End Sub

    Private Sub txtTextSample_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTextSample.TextChanged
        ' The sample text exists only in the editor and is read at paint time, so repainting is
        ' all this handler needs to do.
        MySkinPreview.Refresh()
    End Sub

    Private Sub cmbTextAlign_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTextAlign.SelectedIndexChanged
        ' The combo index is stored as the alignment and later assigned to FS.Alignment. The
        ' combo's items must therefore be in the same order as the alignment values they stand
        ' for.
        MySkin.Text.Align = cmbTextAlign.SelectedIndex
    End Sub

    Private Sub tbTextOpacity_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbTextOpacity.ValueChanged
        ' The user text changes its opacity only, keeping the same RGB.
        MySkin.Text.Color = Color.FromArgb(tbTextOpacity.Value, MySkin.Text.Color)
    End Sub

    Private Sub pbTextColorValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbTextColorValue.Click
        DialogSelectColor.Color = MySkin.Text.Color
        If DialogSelectColor.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Text colors are picked the same way as hand colors, keeping the current alpha.
            MySkin.Text.Color = Color.FromArgb(MySkin.Text.Color.A, DialogSelectColor.Color)
        End If
    End Sub

    Private Sub chkTextVisibleLayer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTextVisibleLayer.CheckedChanged
        MySkinPreview.Refresh()
    End Sub

    Private Sub chkTextVisibleGrid_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTextVisibleGrid.CheckedChanged
        MySkinPreview.Refresh()
    End Sub

    Private Sub btnSelectTextFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectTextFont.Click
        ' The font dialog opens with the current font, and Cancel leaves the skin's font
        ' unchanged.
        DialogSelectFont.Font = MySkin.Text.Font
        If DialogSelectFont.ShowDialog() = Windows.Forms.DialogResult.OK Then
            MySkin.Text.Font = DialogSelectFont.Font
        End If
    End Sub

    Private Sub tbDateHeight_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDateHeight.ValueChanged
        ' The date box size works like the text box size: it drives both the layout rectangle and
        ' the grid.
        MySkin.Date.Height = tbDateHeight.Value
    End Sub

    Private Sub tbDateWidth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDateWidth.ValueChanged
        MySkin.Date.Width = tbDateWidth.Value
    End Sub

    Private Sub tbDateOffsetY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDateOffsetY.ValueChanged
        MySkin.Date.OffsetY = tbDateOffsetY.Value
    End Sub

    Private Sub tbDateOffsetX_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDateOffsetX.ValueChanged
        MySkin.Date.OffsetX = tbDateOffsetX.Value
    End Sub

    Private Sub txtDateFormat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDateFormat.TextChanged
        ' The format is stored on every keystroke. Half-typed patterns that Format rejects are
        ' handled by the paint handler's fallback message.
        MySkin.Date.Format = txtDateFormat.Text
    End Sub

    Private Sub cmbDateAlign_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDateAlign.SelectedIndexChanged
        ' Like the text alignment, the combo index is assigned to the skin and then to
        ' FS.Alignment, so the item order must match the alignment values.
        MySkin.Date.Align = cmbDateAlign.SelectedIndex
    End Sub

    Private Sub btnDateFont_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDateFont.Click
        ' The font dialog opens with the current date font, and Cancel leaves it unchanged.
        DialogSelectFont.Font = MySkin.Date.Font
        If DialogSelectFont.ShowDialog() = Windows.Forms.DialogResult.OK Then
            MySkin.Date.Font = DialogSelectFont.Font
        End If
    End Sub

    Private Sub tbDateOpacity_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbDateOpacity.ValueChanged
        ' The date color changes its opacity only, keeping the same RGB.
        MySkin.Date.Color = Color.FromArgb(tbDateOpacity.Value, MySkin.Date.Color)
    End Sub

    Private Sub pbDateColorValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbDateColorValue.Click
        DialogSelectColor.Color = MySkin.Date.Color
        If DialogSelectColor.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Date colors are picked the same way, keeping the current alpha.
            MySkin.Date.Color = Color.FromArgb(MySkin.Date.Color.A, DialogSelectColor.Color)
        End If
    End Sub

    Private Sub chkDateVisibleGrid_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDateVisibleGrid.CheckedChanged
        MySkinPreview.Refresh()
    End Sub

    Private Sub chkDateVisibleLayer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDateVisibleLayer.CheckedChanged
        MySkinPreview.Refresh()
    End Sub

    Private Sub btnSecondImgLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSecondImgLoad.Click
        ' The three hand load buttons share LoadArrowImage, each passing the hand whose image
        ' should be replaced.
        LoadArrowImage(MySkin.Second)
    End Sub

    Private Sub btnHourImgLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHourImgLoad.Click
        LoadArrowImage(MySkin.Hour)
    End Sub

    Private Sub btnMinuteImgLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinuteImgLoad.Click
        LoadArrowImage(MySkin.Minute)
    End Sub

    ''' <summary>
    ''' Loads a hand's image; any size from 1 to 250 px on each side is accepted.
    ''' </summary>
    Private Sub LoadArrowImage(ByVal Arrow As ACLock.Theme.Arrow)
        ' The steps match the base and hat loaders: check the size on one bitmap, dispose it, then
        ' load a second copy for the hand. An invalid size or unreadable file leaves the hand's
        ' previous image in place.
        If DialogOpenImage.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                Dim bmp As Bitmap = System.Drawing.Image.FromFile(DialogOpenImage.FileName)
                If bmp.Width < 1 Or bmp.Width > 250 Or bmp.Height < 1 Or bmp.Height > 250 Then
                    MsgBox("Изображение имеет неверные размеры", MsgBoxStyle.Exclamation, "Открыть изображение")
                Else
                    Arrow.Image = System.Drawing.Image.FromFile(DialogOpenImage.FileName)
                End If
                bmp.Dispose()
                bmp = Nothing
            Catch ex As Exception
                MsgBox("Файл не является изображением", MsgBoxStyle.Exclamation, "Открыть изображение")
            End Try
        End If
    End Sub

    Private Sub btnHourImgClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHourImgClear.Click
        ' Without an image, the paint handler falls back to the plain line for this hand unless
        ' SimpleDisabled is set.
        MySkin.Hour.Image = Nothing
    End Sub

    Private Sub btnMinuteImgClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMinuteImgClear.Click
        MySkin.Minute.Image = Nothing
    End Sub

    Private Sub chkHourImgHide_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHourImgHide.CheckedChanged
        ' The hide checkbox affects only the preview. It forces the plain line while the loaded
        ' image stays in the skin.
        MySkinPreview.Refresh()
    End Sub

    Private Sub chkMinuteImgHide_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMinuteImgHide.CheckedChanged
        MySkinPreview.Refresh()
    End Sub

    Private Sub btnSecondImgClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSecondImgClear.Click
        ' Clearing the second hand's image works the same way as for the hour and minute hands.
        MySkin.Second.Image = Nothing
    End Sub

    Private Sub chkSecondImgHide_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSecondImgHide.CheckedChanged
        ' Hiding the second hand's image affects only the preview; the loaded image stays in the
        ' skin.
        MySkinPreview.Refresh()
    End Sub

End Class
