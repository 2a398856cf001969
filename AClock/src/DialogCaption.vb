''' <summary>
''' Lets the user edit the clock's caption text: on load the text box is filled from
''' FormClock.MySetting.UserText. OK writes the edited text back and closes with an OK result, while
''' Cancel closes without saving anything.
''' </summary>
Public Class DialogCaption

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        FormClock.MySetting.UserText = txtCaption.Text
        DialogResult = Windows.Forms.DialogResult.OK
        ' Close the dialog
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Close the dialog
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub DialogCaption_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtCaption.Text = FormClock.MySetting.UserText
    End Sub
End Class
