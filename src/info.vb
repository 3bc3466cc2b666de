''' <summary>
''' Saves the three business-information boxes to info.pos in the current folder, one per line in
''' box order, replacing any earlier file; if any box is empty it writes nothing and refocuses the
''' first box.
''' </summary>
Public Class info

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text = "" Or TextBox2.Text = "" Or TextBox3.Text = "" Then
            MessageBox.Show("All fields are required. Please try again.", "Empty Field", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TextBox1.Focus()
            TextBox1.Select()
        Else
            FileOpen(1, "info.pos", OpenMode.Output)
            PrintLine(1, TextBox1.Text)
            PrintLine(1, TextBox2.Text)
            PrintLine(1, TextBox3.Text)
            FileClose(1)
            MessageBox.Show("Your business information was saved.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Me.Close()
        End If
    End Sub
End Class
