Imports SytaNia

Public Class payment_tests
    Inherits workspace

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test here starts with the merchant files
    ''' written.
    ''' </summary>
    Public Sub New()
        set_up_merchant()
    End Sub

    <Fact>
    Public Sub approved_charge_is_shown_stored_and_logged()
        Dim f As Form1 = start()
        ' A card expiring next year makes the charge valid.
        Dim seen = charge(f, "4111111111111111", Today.Year + 1)
        Dim pnref As String = f.TextBox18.Text
        Assert.Equal("Transaction was approved.", f.TextBox17.Text)
        ' The transaction number (PNREF) is shown in TextBox18 and must have 12 characters; the
        ' details box separates its lines with vbCr.
        Assert.Equal(12, pnref.Length)
        Assert.Contains("Transaction ID (PNREF) = " & pnref & vbCr & "Response Message (RESPMSG) = Approved", f.RichTextBox1.Text)
        Assert.Equal("Success: Transaction process completed successfully.", seen.Last)
        Assert.Equal("Transaction was approved.", dbase.transation_status(pnref))
        ' The log gets one comma-separated line: PNREF, amount, S, the name JOHNDOE and two empty
        ' fields.
        Assert.Equal({pnref & ",12.5,S,JOHNDOE,,"}, File.ReadAllLines(log))
    End Sub

    <Fact>
    Public Sub expired_card_asks_to_re_enter()
        Dim f As Form1 = start()
        ' An expiry in the past must be refused by the gateway, and no success message may follow.
        Dim seen = charge(f, "4111111111111111", Today.Year - 1)
        Assert.Equal("Invalid credit card information. Please re-enter.", f.TextBox17.Text)
        Assert.DoesNotContain("Success: Transaction process completed successfully.", seen)
    End Sub

    <Fact>
    Public Sub void_is_approved_once_and_logs_the_voided_number()
        Dim f As Form1 = start()
        charge(f, "4111111111111111", Today.Year + 1)
        Dim pnref As String = f.TextBox18.Text
        ' The PNREF is passed as the reply to the void prompt.
        answer(Sub() f.ReturnToolStripMenuItem.PerformClick(), pnref)
        Assert.StartsWith("RESULT = 0" & vbCr, f.RichTextBox1.Text)
        Assert.Equal("Void", dbase.transation_status(pnref))
        ' A void adds a line with amount 0 and code V after the charge's line.
        Assert.Equal(pnref & ",0,V,,,", File.ReadAllLines(log).Last)

        ' Voiding the same number again must come back with RESULT 19 instead of 0.
        answer(Sub() f.ReturnToolStripMenuItem.PerformClick(), pnref)
        Assert.StartsWith("RESULT = 19" & vbCr, f.RichTextBox1.Text)
    End Sub

    <Fact>
    Public Sub refund_credits_an_approved_charge_once()
        Dim f As Form1 = start()
        charge(f, "4111111111111111", Today.Year + 1)
        Dim pnref As String = f.TextBox18.Text
        answer(Sub() f.RefundAChargeToolStripMenuItem.PerformClick(), pnref)
        ' The refund response is shown raw, as name=value pairs joined by &.
        Assert.StartsWith("Response = RESULT=0&PNREF=", f.RichTextBox1.Text)
        Assert.Equal("Refund", dbase.transation_status(pnref))

        ' A second refund of the same PNREF must return RESULT 19.
        answer(Sub() f.RefundAChargeToolStripMenuItem.PerformClick(), pnref)
        Assert.StartsWith("Response = RESULT=19&", f.RichTextBox1.Text)
    End Sub

    <Fact>
    Public Sub cancel_on_either_prompt_does_nothing()
        Dim f As Form1 = start()
        charge(f, "4111111111111111", Today.Year + 1)
        Dim details As String = f.RichTextBox1.Text
        ' Cancelling either prompt is expected to show only a message captioned SytaNia.
        Assert.Equal({"SytaNia"}, answer(Sub() f.ReturnToolStripMenuItem.PerformClick(), DialogResult.Cancel))
        Assert.Equal({"SytaNia"}, answer(Sub() f.RefundAChargeToolStripMenuItem.PerformClick(), DialogResult.Cancel))
        Assert.Equal(details, f.RichTextBox1.Text)
        Assert.Equal("Transaction was approved.", dbase.transation_status(f.TextBox18.Text))
        ' Only the charge's line remains, so neither cancelled action logged anything.
        Assert.Single(File.ReadAllLines(log))
    End Sub

    <Fact>
    Public Sub paypal_tells_the_gateway_results_apart()
        Dim sale = Function(amount As String, card As String)
                       ' The expiry is "12" followed by next year's last two digits, since & binds
                       ' after + and Mod; when next year ends in 27 this gives 1227.
                       Dim t As New transactions(amount, "", "Visa", card, "12" & (Today.Year + 1) Mod 100, "123", "JOHN", "DOE", "Austin", "1 Elm St", "TX", "78701", "US", "USD", "JOHNDOE")
                       t.paypal()
                       Return t
                   End Function
        ' Each call checks one gateway outcome: a bad card number, a zero amount, and the address
        ' check reported in the long message of a good sale.
        Assert.Equal("Invalid credit card information. Please re-enter.", sale("12.50", "4111111111111112").L_SHORTMESSAGE)
        Assert.Equal("Invalid amount", sale("0", "4111111111111111").L_SHORTMESSAGE)
        Assert.Contains("Street Address Match (AVSADDR) = Y", sale("12.50", "4111111111111111").L_LONGMESSAGE)
        ' Blanking the first line of config.pos comes last so the earlier sales use the full
        ' setup; the gateway must then report a login problem.
        File.WriteAllLines("config.pos", {"", "secret", "PayPal", "vendor1"})
        Assert.Equal("Account configuration issue.  Please verify your login credentials.", sale("12.50", "4111111111111111").L_SHORTMESSAGE)
    End Sub
End Class
