''' <summary>
''' Fills the title and the version line from My.Application.Info when the dialog loads; the close
''' button only closes it.
''' </summary>
Public Class DialogAbout

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub DialogAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Название и версия программы
        lblTitle.Text = My.Application.Info.Title
        lblVersion.Text = "Версия " & My.Application.Info.Version.ToString
    End Sub
End Class
