''' <summary>
''' Collects four required text values and saves them to config.pos, one per line in box order,
''' before closing the form; any empty box stops the save and returns focus to the first box.
''' </summary>
Public Class configuration

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text = "" Or TextBox2.Text = "" Or TextBox3.Text = "" Or TextBox4.Text = "" Then
            MessageBox.Show("All fields are required. Please try again.", "Empty Field", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TextBox1.Focus()
            TextBox1.Select()
        Else
            ' Output mode replaces any existing config.pos, so only the latest four values remain.
            FileOpen(1, "config.pos", OpenMode.Output)
            PrintLine(1, TextBox1.Text)
            PrintLine(1, TextBox2.Text)
            PrintLine(1, TextBox3.Text)
            PrintLine(1, TextBox4.Text)
            FileClose(1)
            MessageBox.Show("Your account setup was successful.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Me.Close()
        End If
    End Sub
End Class
