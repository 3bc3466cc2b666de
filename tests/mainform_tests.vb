Imports SytaNia

Public Class mainform_tests
    Inherits workspace

    <Fact>
    Public Sub first_run_asks_for_configuration_then_merchant_information()
        Dim f As New Form1
        ' With no configuration or merchant files written first, showing the form is expected to
        ' raise the configuration prompt and then the merchant information prompt, and the form
        ' must stay visible afterwards.
        Assert.Equal({"Configuration", "Merchant Information"}, answer(Sub() f.Show()))
        Assert.True(f.Visible)
    End Sub

    <Fact>
    Public Sub configuration_needs_every_field_and_writes_config_pos()
        Dim c As New configuration
        c.Show()
        c.TextBox1.Text = "user1"
        c.TextBox2.Text = "secret"
        c.TextBox3.Text = "PayPal"
        ' Only three of the four fields are filled, so the click must be refused and config.pos
        ' must not be created yet.
        Assert.Equal({"Empty Field: All fields are required. Please try again."}, answer(Sub() c.Button1.PerformClick()))
        Assert.False(File.Exists("config.pos"))

        c.TextBox4.Text = "vendor1"
        Assert.Equal({"Success: Your account setup was successful."}, answer(Sub() c.Button1.PerformClick()))
        ' The file holds one field per line, in the order TextBox1 to TextBox4.
        Assert.Equal({"user1", "secret", "PayPal", "vendor1"}, File.ReadAllLines("config.pos"))
    End Sub

    <Fact>
    Public Sub swipe_fills_card_name_expiry_and_type()
        set_up_merchant()
        Dim f As Form1 = start()
        ' Assigning a whole swipe to the card box must rewrite the box to the bare number and
        ' spread the rest: DOE/JOHN becomes last and first name, and 2712 gives year 27 and month
        ' 12.
        f.TextBox1.Text = "4111111111111111^DOE/JOHN^2712101?;4111111111111111=2712?"
        Assert.Equal("4111111111111111", f.TextBox1.Text)
        Assert.Equal("JOHN DOE", f.TextBox6.Text)
        Assert.Equal("JOHN", f.TextBox7.Text)
        Assert.Equal("DOE", f.TextBox8.Text)
        Assert.Equal("12", f.TextBox3.Text)
        Assert.Equal("27", f.TextBox4.Text)
        Assert.Equal("Visa", f.ComboBox1.SelectedItem)
    End Sub

    <Fact>
    Public Sub leaving_the_card_box_picks_the_type_or_warns()
        set_up_merchant()
        Dim f As Form1 = start()
        ' Focusing the card box and then another box makes the card box lose focus, which is when
        ' the type is checked; the function returns the prompts raised by that move.
        Dim leave = Function(card As String)
                        f.TextBox1.Text = card
                        f.TextBox1.Focus()
                        Return answer(Sub() f.TextBox5.Focus())
                    End Function
        Assert.Empty(leave("5500000000000004"))
        Assert.Equal("Master Card", f.ComboBox1.SelectedItem)
        Assert.Empty(leave("378282246310005"))
        Assert.Equal("Amex", f.ComboBox1.SelectedItem)
        ' This number differs from the accepted Visa test number only in its last digit, and must
        ' be rejected.
        Assert.Equal({"Invalid CC: Invalid Credit Card Number. Please check the card number and try again."}, leave("4111111111111112"))
    End Sub

    <Fact>
    Public Sub reset_clears_every_field()
        set_up_merchant()
        Dim f As Form1 = start()
        ' The charge fills the card and result fields; the extra combo box and text boxes set here
        ' cover fields the charge leaves alone.
        charge(f, "4111111111111111", Today.Year + 1)
        f.ComboBox2.SelectedIndex = 0
        f.TextBox14.Text = "john@example.com"
        f.TextBox15.Text = "Acme"
        f.ResetToolStripMenuItem.PerformClick()
        ' TextBoxBase takes in rich text boxes as well as plain ones, so every text field of both
        ' group boxes is checked.
        For Each box As TextBoxBase In f.GroupBox2.Controls.OfType(Of TextBoxBase).Concat(f.GroupBox3.Controls.OfType(Of TextBoxBase))
            Assert.Equal("", box.Text)
        Next
        Assert.Equal(-1, f.ComboBox1.SelectedIndex)
        Assert.Equal(-1, f.ComboBox2.SelectedIndex)
    End Sub

    <Fact>
    Public Sub about_shows_and_exit_asks_to_confirm()
        set_up_merchant()
        Dim f As Form1 = start()
        Assert.StartsWith("SytaNia: SytaNia", answer(Sub() f.AboutMarsProcessorToolStripMenuItem.PerformClick()).Single)
        ' Answering No to the confirmation must leave the form open.
        Assert.Equal({"Confirm: Are you sure you want to exit?"}, answer(Sub() f.ExitToolStripMenuItem.PerformClick(), DialogResult.No))
        Assert.True(f.Visible)
    End Sub

    <Fact>
    Public Sub random_number_stays_within_min_and_max()
        ' With 3 and 1 as arguments, the distinct values of 300 draws must be exactly 1, 2 and 3,
        ' so both bounds can be drawn and nothing outside them is; missing one value in 300 draws
        ' has a chance of about 3 × (2/3)^300.
        Dim drawn = Enumerable.Range(0, 300).Select(Function(i) StringFunctions.RandomNumber(3, 1)).Distinct.OrderBy(Function(n) n)
        Assert.Equal({1, 2, 3}, drawn)
    End Sub
End Class
