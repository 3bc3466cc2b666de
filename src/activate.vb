''' <summary>
''' Sends the entered activation code with this machine's key (processor ID followed by disk serial)
''' to the licence server, and closes only on the exact answer "yes"; otherwise it stays open and
''' shows an error.
''' </summary>
Public Class activate

    ''' <summary>
    ''' Sends this machine's key and the code to the licence server; only its yes activates.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text = "" Then
            MessageBox.Show("Please enter your activation code.", "Empty Field", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TextBox1.Focus()
            Exit Sub
        End If

        ' Each value is percent-escaped, so an & or = inside it cannot split the query or add
        ' fields.
        Dim answer As String = registration.ask("key=" & Uri.EscapeDataString(clsComputerInfo.GetProcessorId & clsComputerInfo.GetHDSerial) & "&code=" & Uri.EscapeDataString(TextBox1.Text))

        ' A Nothing answer compares as an empty string here, without an error, so it falls through
        ' to the next branch.
        If answer = "yes" Then
            MessageBox.Show("Your software was activated.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            Me.Close()
        ElseIf answer Is Nothing Then
            MessageBox.Show("The licence server could not be reached. Please try again later.", "Not Activated", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            MessageBox.Show(answer, "Not Activated", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
End Class
