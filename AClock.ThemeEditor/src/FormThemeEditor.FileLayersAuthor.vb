Imports System.IO
Imports System.IO.Compression
Imports System.Runtime.Serialization.Formatters.Binary

Partial Public Class FormThemeEditor
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows MySkin in every control (MySkin_Change) and in the author boxes, which
    ''' MySkin_Change does not fill.
    ''' </summary>
    Private Sub ShowSkin()
        ' The author boxes are filled here because MySkin_Change leaves them alone; each
        ' assignment that changes a box fires its TextChanged handler, which writes the same value
        ' back into MySkin.
        txtAuthorName.Text = MySkin.AuthorName
        txtAuthorEmail.Text = MySkin.AuthorEmail
        txtAuthorSite.Text = MySkin.AuthorSite
        txtAuthorMore.Text = MySkin.AuthorMore
        txtAuthorSkinName.Text = MySkin.AuthorSkinName
        ' Called after the author boxes, so the full refresh, which ends with the preview redraw,
        ' runs once every field holds the new theme.
        MySkin.RaiseEventChange()
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ' Assigning the WithEvents field moves the Handles MySkin.Change binding onto the new
        ' theme, so later edits to it keep refreshing the form.
        MySkin = New ACLock.Theme
        ShowSkin()
    End Sub

    ''' <summary>
    ''' Reads a theme the way the clock does: a DeflateStream, then BinaryFormatter. Anything else
    ''' keeps the current theme.
    ''' </summary>
    Private Sub BtnLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnLoad.Click
        ' Cancelling the dialog changes nothing.
        If DialogOpenSkin.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                ' The DeflateStream owns the FileStream and closes it when the Using block
                ' disposes it; a file that cannot be opened throws into the same Catch.
                Using ds As New DeflateStream(New FileStream(DialogOpenSkin.FileName, FileMode.Open, FileAccess.Read), CompressionMode.Decompress)
                    ' Type resolution goes through ThemeBinder. MySkin is assigned only when both
                    ' Deserialize and the cast to Theme succeed, so a failed read leaves the old
                    ' theme in place.
                    MySkin = CType(New BinaryFormatter With {.Binder = New ACLock.ThemeBinder}.Deserialize(ds), ACLock.Theme)
                End Using
                ' Skipped on any failure, so the controls keep showing the theme still held in
                ' MySkin.
                ShowSkin()
            Catch ex As Exception
                ' Every failure ends in this one message, whether the file is missing, the
                ' compressed data is bad or the root type is wrong.
                MsgBox("Файл не является темой", MsgBoxStyle.Exclamation, "Открыть тему")
            End Try
        End If
    End Sub

    Private Sub BtnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSave.Click
        If DialogSkinSave.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' FileMode.Create replaces an existing file. There is no Try here, so an I/O or
            ' serialization error leaves the click handler as an exception.
            Using ds As New DeflateStream(New FileStream(DialogSkinSave.FileName, FileMode.Create), CompressionMode.Compress)
                ' No Binder is set for writing; this Deflate-then-BinaryFormatter layout is the
                ' one BtnLoad_Click reads back.
                Call New BinaryFormatter().Serialize(ds, MySkin)
            End Using
        End If
    End Sub

    Private Sub chkLayerBase_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLayerBase.CheckedChanged
        ' When MySkin_Change changes Checked to match the theme, this handler fires too and writes
        ' that same value back. CheckedChanged does not fire when the value is unchanged.
        MySkin.UseBase = chkLayerBase.Checked
    End Sub

    Private Sub chkLayerText_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLayerText.CheckedChanged
        MySkin.UseUserText = chkLayerText.Checked
    End Sub

    Private Sub chkLayerDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLayerDate.CheckedChanged
        MySkin.UseDate = chkLayerDate.Checked
    End Sub

    Private Sub chkLayerHour_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLayerHour.CheckedChanged
        MySkin.UseHour = chkLayerHour.Checked
    End Sub

    Private Sub chkLayerMinute_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLayerMinute.CheckedChanged
        MySkin.UseMinute = chkLayerMinute.Checked
    End Sub

    Private Sub chkLayerSecond_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLayerSecond.CheckedChanged
        MySkin.UseSecond = chkLayerSecond.Checked
    End Sub

    Private Sub chkLayerHat_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLayerHat.CheckedChanged
        MySkin.UseHat = chkLayerHat.Checked
    End Sub

    Private Sub chkLayerHourDependsOnMinute_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLayerHourDependsOnMinute.CheckedChanged
        ' This flag has no tab page of its own, so no other control on the form follows it.
        MySkin.HourDependsOnMinute = chkLayerHourDependsOnMinute.Checked
    End Sub

    ''' <summary>
    ''' While a hand's layer is off, MySkin_Change forces its box checked; that forced state is
    ''' not written back to the theme.
    ''' </summary>
    Private Sub chkLayerHourSimpleDisabled_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLayerHourSimpleDisabled.CheckedChanged
        ' The stored flag is untouched while the hour layer is off, so the value it had before is
        ' still in the theme when UseHour is set again.
        If MySkin.UseHour Then MySkin.Hour.SimpleDisabled = chkLayerHourSimpleDisabled.Checked
    End Sub

    Private Sub chkLayerMinuteSimpleDisabled_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLayerMinuteSimpleDisabled.CheckedChanged
        If MySkin.UseMinute Then MySkin.Minute.SimpleDisabled = chkLayerMinuteSimpleDisabled.Checked
    End Sub

    Private Sub chkLayerSecondSimpleDisabled_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLayerSecondSimpleDisabled.CheckedChanged
        If MySkin.UseSecond Then MySkin.Second.SimpleDisabled = chkLayerSecondSimpleDisabled.Checked
    End Sub

    Private Sub txtAuthorName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAuthorName.TextChanged
        ' Like the other author handlers, it also runs when ShowSkin fills the box, and it stores
        ' the value just read.
        MySkin.AuthorName = txtAuthorName.Text
    End Sub

    Private Sub txtAuthorEmail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAuthorEmail.TextChanged
        MySkin.AuthorEmail = txtAuthorEmail.Text
    End Sub

    Private Sub txtAuthorSite_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAuthorSite.TextChanged
        MySkin.AuthorSite = txtAuthorSite.Text
    End Sub

    Private Sub txtAuthorMore_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAuthorMore.TextChanged
        MySkin.AuthorMore = txtAuthorMore.Text
    End Sub

    Private Sub txtAuthorSkinName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAuthorSkinName.TextChanged
        MySkin.AuthorSkinName = txtAuthorSkinName.Text
    End Sub

End Class
