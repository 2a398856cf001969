''' <summary>
''' Adjusts FormClock.Opacity, which this code treats as a 0–255 value, through a 0–100 percent
''' slider. The slider starts at the current opacity, and each move writes the scaled value back.
''' For example, 50 gives CByte(127.5) = 128, and the label then shows 128/255*100 ≈ 50%. The form
''' disposes itself after closing.
''' </summary>
Public Class DialogTransparent

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub DialogTransparent_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub


    Private Sub DialogTransparent_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tbTransparent.Value = CByte((FormClock.Opacity / 255) * 100)
    End Sub

    Private Sub tbTransparent_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tbTransparent.ValueChanged
        FormClock.Opacity = CByte(255 * (tbTransparent.Value / 100))
        lblTransparentValue.Text = CByte((FormClock.Opacity / 255) * 100).ToString & "%"
    End Sub

End Class
