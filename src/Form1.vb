' Runs a card-charging window. A number typed or swiped into the card box is split into card, name
' and expiry fields and checked with a Luhn checksum. The charge goes through the transactions
' class, whose reply fills the status, transaction id and message boxes. Each charge is then saved
' through dbase and printed as a receipt built from the merchant lines in info.pos. Charging needs
' config.pos and info.pos to exist in the working directory, and once dbase reports ten or more
' records it also needs a registration keyed on processor id plus disk serial.
Imports Payflow_dotNET
Imports System.Drawing.Printing
Imports System.IO
Imports System.Management

Public Class Form1
    Public ord As Long = StringFunctions.RandomNumber(99999999, 11111111)

    ''' <summary>
    ''' Gates run in a fixed order: checksum, then credentials file, then business file, then trial
    ''' state. Only a card number that passes every gate reaches cc_charge, and each failing gate
    ''' opens its setup form and stops.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If Not ValidateCCNumber(TextBox1.Text) Then
            MessageBox.Show("Invalid Credit Card Number. Please check the card number and try again.", "Invalid CC", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TextBox1.Focus()
            TextBox1.SelectAll()
            Exit Sub

        End If

        If check_credentials() = False Then
            Dim fm As New configuration
            fm.ShowDialog()
            fm.Dispose()
            Exit Sub
        End If

        If check_business() = False Then
            Dim fm As New info
            fm.ShowDialog()
            fm.Dispose()
            Exit Sub
        End If
        ' Below ten stored records a charge runs without a registration check. At ten or more the
        ' machine key must be registered, and answering No to the prompt returns without charging.
        If dbase.records >= 10 Then
            If registration.check_registered(clsComputerInfo.GetProcessorId & clsComputerInfo.GetHDSerial) = True Then
                cc_charge()

            Else
                If MessageBox.Show("Trial period is over. Would you like to activate your software now?", "Expired", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    Dim fm As New activate
                    fm.ShowDialog()
                    fm.Dispose()
                    Exit Sub
                End If
            End If
        Else
            cc_charge()

        End If
    End Sub
    ''' <summary>
    ''' Checks required fields and a positive amount, sends the charge, and copies the reply into
    ''' the form. It then saves the record and prints the receipt whatever the outcome, and shows a
    ''' success dialog only for approved charges with a saved record.
    ''' </summary>
    Private Sub cc_charge()
        Dim tid As Integer
        ' Val reads the leading number and ignores the rest, so "12.50abc" gives 12.5, while "abc"
        ' or an empty box gives 0 and is rejected below.
        Dim amount As Double = Val(TextBox19.Text)

        'validate fields
        If validate_fields() = False Then
            MessageBox.Show("Please fill out all required fields and try again.", "Error 108", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TextBox1.Select()
            TextBox1.Focus()
            Exit Sub
        End If

        Button1.Enabled = True

        If amount <= 0 Then
            MessageBox.Show("Please enter charge amount and try again.", "Error 202", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            TextBox19.Select()
            TextBox19.Focus()
            Exit Sub
        End If

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        ' Expiry month and year are joined with no separator here, for example "12" and "25"
        ' become "1225", while the database call below receives "12/25".
        Dim tr As New transactions(amount, "192.168.1.100", ComboBox1.SelectedItem, TextBox1.Text, TextBox3.Text & TextBox4.Text, TextBox5.Text, TextBox7.Text, TextBox8.Text, TextBox10.Text, TextBox9.Text, TextBox11.Text, TextBox12.Text, "US", "USD", TextBox6.Text, Nothing, Nothing)

        tr.paypal()

        TextBox17.Text = tr.L_SHORTMESSAGE
        TextBox18.Text = tr.TRANSACTIONID
        RichTextBox1.Text = tr.L_LONGMESSAGE

        Try
            ' A blank transaction id is replaced by a random number so the stored record and the
            ' receipt still carry an id.
            If TextBox18.Text = "" Then
                TextBox18.Text = StringFunctions.RandomNumber(99999999, 0)
            End If

            ' Mid from position Length-3 for four characters keeps the last four digits: a
            ' 16-digit number yields positions 13 to 16. The record is saved before approval is
            ' checked, so declined replies are stored too.
            tid = dbase.get_transaction(TextBox18.Text, Mid(TextBox1.Text, TextBox1.Text.Length - 3, 4), TextBox3.Text & "/" & TextBox4.Text, TextBox5.Text, TextBox6.Text, TextBox15.Text, TextBox9.Text, TextBox10.Text, TextBox11.Text, TextBox12.Text, ComboBox2.SelectedItem, TextBox13.Text, TextBox14.Text, TextBox17.Text, RichTextBox1.Text, amount, DateTime.Now)
            build_printjob()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' Approval is detected by "Approved", in any case, anywhere in the short message. Other
        ' outcomes show no dialog; the status and message boxes carry the result.
        If InStr(TextBox17.Text, "Approved", CompareMethod.Text) > 0 Then


            ' A tid of zero or less is taken to mean the record was not stored.
            If tid <= 0 Then
                MessageBox.Show("An error occured while record was being added to the system. Please make a not of customer number, transaction number, order number and total order value.", "Error 106", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If tid <= 0 Then
                MessageBox.Show("An error occured while transaction number was being added to the system. Please make a not of transaction number.", "Error 109", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

            If tid <= 0 Then
                MessageBox.Show("An error occured while customer record was being added to the system. Please make a not of customer number, transaction number, order number and total order value.", "Error 108", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub

            End If

            MessageBox.Show("Transaction process completed successfully.", "Success", MessageBoxButtons.OK, MessageBoxIcon.Information)


        End If

        System.Windows.Forms.Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' Voids the transaction whose id the user types. Cancelling or leaving the input empty returns
    ''' before any call is made.
    ''' </summary>
    Private Sub ReturnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReturnToolStripMenuItem.Click
        Dim t As New transactions

        Dim id As String
        Dim result As String

        id = InputBox("Please enter a transaction number:")

        If id = "" Then Exit Sub
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Try
            result = t.void_transaction(id)
            RichTextBox1.Text = result
            ' The local record is marked Void only if the void call returned without throwing.
            dbase.set_transaction(id, "Void")
        Catch ex As Exception
            MessageBox.Show("An error occured while transaction was being processed. See below for more details:" & vbCr & ex.Message, "Error 110", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        System.Windows.Forms.Cursor.Current = Cursors.Default


    End Sub

    ''' <summary>
    ''' Leaving the card box re-runs the checksum and keeps focus there on failure. Otherwise the
    ''' card-type list is chosen from the number's leading digits.
    ''' </summary>
    Private Sub TextBox1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.Leave

        If Not ValidateCCNumber(TextBox1.Text) Then
            MessageBox.Show("Invalid Credit Card Number. Please check the card number and try again.", "Invalid CC", MessageBoxButtons.OK, MessageBoxIcon.Error)
            TextBox1.Focus()
            TextBox1.SelectAll()
            Exit Sub

        End If

        ' Prefix to list index: 4 selects index 4, 51 to 55 select index 3, 34 or 37 select index
        ' 0, and 6011 selects index 1. The prefixes do not overlap, and a number matching none
        ' leaves the current selection unchanged.
        If Mid(TextBox1.Text, 1, 1) = "4" Then
            ComboBox1.SelectedIndex = 4

        End If

        If Mid(TextBox1.Text, 1, 2) = "51" Or Mid(TextBox1.Text, 1, 2) = "52" Or Mid(TextBox1.Text, 1, 2) = "53" Or Mid(TextBox1.Text, 1, 2) = "54" Or Mid(TextBox1.Text, 1, 2) = "55" Then
            ComboBox1.SelectedIndex = 3

        End If

        If Mid(TextBox1.Text, 1, 2) = "34" Or Mid(TextBox1.Text, 1, 2) = "37" Then
            ComboBox1.SelectedIndex = 0

        End If

        If Mid(TextBox1.Text, 1, 4) = "6011" Then
            ComboBox1.SelectedIndex = 1

        End If

    End Sub


    ''' <summary>
    ''' Luhn check: every second digit counting back from the next-to-last is doubled, doubled
    ''' values above 9 are reduced by 9, and the total must be a multiple of 10.
    ''' </summary>
    Public Shared Function ValidateCCNumber(ByVal sCCNumber As String) As Boolean
        Dim iCheckSum As Integer = 0       'Checksum
        Dim iDigit As Integer              'Digit
        Dim iDigitValue As Integer         'Value of digit
        Dim cDigit As Char                 'First Data Element
        Dim iLen As Integer                'Length of sCCNumber
        Dim iCalc As Integer               'To calculate individual digit

        iLen = sCCNumber.Length              'Get the length of sCCNnumber
        ' Parity of the length decides which indexes get doubled, so the doubling always lines up
        ' with the right-hand end. For an even length indexes 0, 2, 4 are doubled, and for an odd
        ' length indexes 1, 3, 5 are doubled.
        iCalc = iLen Mod 2                   'Mod 2 value will determine whether the number of digits will be even or odd.

        For iDigit = 0 To iLen - 1 Step 1
            cDigit = sCCNumber.Chars(iDigit) 'Get the current digit of the CC number
            ' A character that is not a digit gives -1 here and still enters the total.
            iDigitValue = Char.GetNumericValue(cDigit)

            If iDigit Mod 2 = iCalc Then 'Multiply alternate digits by 2
                iDigitValue = iDigitValue * 2
            End If

            ' Subtracting 9 equals adding the two digits of the product, for example 7 doubled is
            ' 14 and gives 5.
            If iDigitValue > 9 Then 'Checksum calculation
                iDigitValue = iDigitValue - 9
            End If

            iCheckSum = iCheckSum + iDigitValue 'Total the checksum

        Next
        ' Worked case: "4242" has even length, so index 0 and index 2 are doubled, giving 8+2+8+2
        ' = 20, which passes. An empty string leaves the total at 0 and also passes.
        If iCheckSum Mod 10 = 0 Then    'If iChecksum divided by 10 gives a remainder of 0, result is valid
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Clears the box when its text does not start with a digit. When the text holds two or more
    ''' "?" characters it is parsed as swiped data whose fields are separated by "^".
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

        Dim mm As String
        Dim yy As String
        Dim Ccvalue As String
        Dim ccnumber As String
        Dim temp As String
        Dim lname As String
        Dim fname As String

        If Char.IsNumber(TextBox1.Text) = False Then
            TextBox1.ResetText()
        Else


            ' Trace for "4000123412341234^DOE/JOHN^2512...": the number is the text before the
            ' first "^". The remainder "DOE/JOHN^2512..." gives the name field "DOE/JOHN", and the
            ' four characters after the next "^" give "2512".
            If StringFunctions.CountTotal(TextBox1.Text, "?") >= 2 Then

                Ccvalue = TextBox1.Text
                TextBox1.ResetText()

                'seperate Credit card number
                ccnumber = Mid(Ccvalue, 1, Ccvalue.IndexOf("^"))
                ' Setting the box raises this handler again, but the bare number holds no "?" so
                ' parsing is not repeated.
                TextBox1.Text = ccnumber
                Ccvalue = Mid(Ccvalue, Ccvalue.IndexOf("^") + 2, Ccvalue.Length)

                'seperate full name
                temp = Mid(Ccvalue, 1, Ccvalue.IndexOf("^"))
                ' The name field is last name, "/", first name: "DOE/JOHN" gives first name
                ' "JOHN", last name "DOE", and "JOHN DOE" as the name on card.
                fname = Mid(temp, temp.IndexOf("/") + 2)
                lname = Mid(temp, 1, temp.IndexOf("/"))

                'reverse name if needed
                temp = Mid(temp, temp.IndexOf("/") + 2, temp.Length) & " " & Mid(temp, 1, temp.IndexOf("/"))
                TextBox6.Text = temp 'Name on card

                'expiration date
                Ccvalue = Mid(Ccvalue, Ccvalue.IndexOf("^") + 2, 4)
                ' The expiry is read as year then month, so "2512" gives month "12" and year "25".
                mm = Mid(Ccvalue, 3, 2)
                yy = Mid(Ccvalue, 1, 2)

                TextBox3.Text = mm
                TextBox4.Text = yy

                'firstname lastname
                TextBox7.Text = fname
                TextBox8.Text = lname
                'select card type
                If Mid(ccnumber, 1, 1) = "4" Then
                    ComboBox1.SelectedIndex = 4

                End If

                If Mid(ccnumber, 1, 2) = "51" Or Mid(ccnumber, 1, 2) = "52" Or Mid(ccnumber, 1, 2) = "53" Or Mid(ccnumber, 1, 2) = "54" Or Mid(ccnumber, 1, 2) = "55" Then
                    ComboBox1.SelectedIndex = 3

                End If

                If Mid(ccnumber, 1, 2) = "34" Or Mid(ccnumber, 1, 2) = "37" Then
                    ComboBox1.SelectedIndex = 0

                End If

                If Mid(ccnumber, 1, 4) = "6011" Then
                    ComboBox1.SelectedIndex = 1

                End If

            End If

        End If

    End Sub

    ''' <summary>
    ''' Same flow as the void handler, but it calls refund and marks the record Refund only when the
    ''' call does not throw.
    ''' </summary>
    Private Sub RefundAChargeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefundAChargeToolStripMenuItem.Click
        Dim t As New transactions

        Dim id As String
        Dim result As String

        id = InputBox("Please enter the transaction number:")

        If id = "" Then Exit Sub
        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor

        Try
            result = t.refund(id)

            RichTextBox1.Text = result
            dbase.set_transaction(id, "Refund")
        Catch ex As Exception
            MessageBox.Show("An error occured while refund was being processed. See below for more details:" & vbCr & ex.Message, "Error 110", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

        System.Windows.Forms.Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Returns False when any required box is empty or no card type is selected. TextBox14,
    ''' TextBox15 and the country list are not required here.
    ''' </summary>
    Private Function validate_fields() As Boolean

        validate_fields = True

        If TextBox1.Text = "" Or TextBox3.Text = "" Or TextBox4.Text = "" Or TextBox5.Text = "" _
       Or TextBox6.Text = "" Or TextBox7.Text = "" Or TextBox8.Text = "" Or _
       TextBox9.Text = "" Or TextBox10.Text = "" Or TextBox11.Text = "" Or TextBox12.Text = "" _
      Or TextBox13.Text = "" Or TextBox19.Text = "" Or ComboBox1.SelectedIndex < 0 Then
            validate_fields = False
        Else
            validate_fields = True
        End If

    End Function

    ''' <summary>
    ''' After each list is deselected its text is set back to its placeholder caption.
    ''' </summary>
    Private Sub ResetToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetToolStripMenuItem.Click
        TextBox1.ResetText()
        TextBox3.ResetText()
        TextBox4.ResetText()
        TextBox5.ResetText()
        ComboBox1.SelectedIndex = -1
        ComboBox1.Text = "Card Type"
        TextBox6.ResetText()
        TextBox19.ResetText()
        TextBox15.ResetText()
        TextBox7.ResetText()
        TextBox8.ResetText()
        TextBox4.ResetText()
        TextBox9.ResetText()
        TextBox10.ResetText()
        TextBox11.ResetText()
        TextBox12.ResetText()
        TextBox13.ResetText()
        TextBox14.ResetText()
        ComboBox2.SelectedIndex = -1
        ComboBox2.Text = "Country"
        TextBox17.ResetText()
        TextBox18.ResetText()
        RichTextBox1.ResetText()

        ord = Nothing
        TextBox1.Select()
        TextBox1.Focus()

    End Sub

    ''' <summary>
    ''' Builds the receipt text from the merchant file and the current form, then prints it. If
    ''' info.pos is missing it opens the merchant form and prints nothing.
    ''' </summary>
    Private Sub build_printjob()

        Dim btext As String = Nothing
        Dim baddress As String = Nothing
        Dim bphone As String = Nothing
        Dim total As Double = Nothing
        Dim printtext As String = Nothing


        If check_business() = False Then
            Dim fm As New info
            fm.ShowDialog()
            fm.Dispose()
            Exit Sub
        End If

        Try
            FileOpen(3, "info.pos", OpenMode.Input)
            ' info.pos is read as groups of three lines: name, address and phone. When the file
            ' holds more than one group, the last one wins.
            Do While Not (EOF(3))
                btext = LineInput(3)
                baddress = LineInput(3)
                bphone = LineInput(3)

            Loop
            FileClose(3)
        Catch ex As Exception
            ' File number 3 is closed on failure as well, so a later open can reuse it. Any fields
            ' not yet read stay Nothing.
            FileClose(3)
        End Try

        total = Val(TextBox19.Text)

        'holds the text on the print job
        printtext = vbTab & "<B>" & btext & "</B>" & vbNewLine
        printtext = printtext & vbTab & baddress & vbNewLine
        printtext = printtext & vbTab & "Phone: " & bphone & vbNewLine
        printtext = printtext & vbNewLine & "<B>" & " Total Charge: $" & "</B>" & Str(total)
        printtext = printtext & vbNewLine & "<B>" & " Card Number: " & "</B>" & Mid(TextBox1.Text, TextBox1.Text.Length - 3, 4)
        printtext = printtext & vbNewLine & "<B>" & " Name On Card: " & "</B>" & TextBox6.Text
        printtext = printtext & vbNewLine & "<B>" & " Transactio ID: " & "</B>" & TextBox18.Text
        printtext = printtext & vbNewLine & "<B>" & " Date: " & "</B>" & DateTime.Now & vbNewLine
        printtext = printtext & vbNewLine & "<B>" & " Status: " & "</B>" & TextBox17.Text
        printtext = printtext & vbNewLine & vbNewLine & "<B>" & " Thank You " & "</B>"

        'select printer
        Dim s As System.Drawing.Printing.PrinterSettings
        Dim sDefaultPrinter As String = Nothing
        s = New System.Drawing.Printing.PrinterSettings
        ' A new PrinterSettings targets the system default printer. If that check fails, the
        ' printer name stays Nothing.
        If s.IsDefaultPrinter Then
            sDefaultPrinter = s.PrinterName
        End If

        Dim receipt As New printer(printtext, sDefaultPrinter)

        receipt.Font = New Font("Tahoma", 12)

        receipt.Print()


    End Sub

    ''' <summary>
    ''' Loads the document's current page settings into the dialog and writes them back only when
    ''' the user presses OK.
    ''' </summary>
    Private Sub PageSetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        With PageSetupDialog1
            ' Set the PageSettings property to the default settings.
            .PageSettings = PrintDocument1.DefaultPageSettings
        End With

        Try
            ' Show the page setup dialog.
            If PageSetupDialog1.ShowDialog() = DialogResult.OK Then
                ' Set the user selected page settings for the PrintDocument object.
                PrintDocument1.DefaultPageSettings = PageSetupDialog1.PageSettings
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Every close, including the Exit menu item, asks for confirmation, and answering No cancels
    ''' the close.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If MessageBox.Show("Are you sure you want to exit?", "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            e.Cancel = False
        Else
            e.Cancel = True
            Exit Sub
        End If

    End Sub

    Private Sub Form1_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        TextBox1.Focus()


    End Sub

    ''' <summary>
    ''' Opens the credentials and business forms when their files are missing. The activation menu
    ''' item is enabled only while the machine key is unregistered.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        TextBox1.Focus()
        TextBox1.SelectAll()
        Dim fm As configuration

        'check whether the credential has been saved.
        If check_credentials() = False Then
            fm = New configuration
            fm.ShowDialog()
            fm.Dispose()
        End If

        'check whether the business information has been saved.
        If check_business() = False Then
            Dim frm As New info
            frm.ShowDialog()
            frm.Dispose()
        End If

        If registration.check_registered(clsComputerInfo.GetProcessorId & clsComputerInfo.GetHDSerial) = False Then
            Me.ActivateYourSoftwareToolStripMenuItem.Enabled = True

        Else
            Me.ActivateYourSoftwareToolStripMenuItem.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Only the existence of the file in the current working directory is tested, not its contents.
    ''' check_business below does the same for info.pos.
    ''' </summary>
    Public Function check_credentials() As Boolean
        Dim fileInfo As New IO.FileInfo("config.pos")

        If fileInfo.Exists = False Then
            check_credentials = False
        Else
            check_credentials = True
        End If

    End Function

    Public Function check_business() As Boolean
        Dim fileInfo As New IO.FileInfo("info.pos")

        If fileInfo.Exists = False Then
            check_business = False
        Else
            check_business = True
        End If

    End Function

    Private Sub TransactionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransactionsToolStripMenuItem.Click
        Dim ts As New reports
        ts.ShowDialog()
        ts.Dispose()

    End Sub

    ''' <summary>
    ''' Reprints the receipt only when the card number, transaction id and amount boxes are all
    ''' filled.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

        If Not TextBox1.Text = "" And Not TextBox18.Text = "" And Not TextBox19.Text = "" Then
            build_printjob()
        End If
    End Sub

    Private Sub MerchantCredentialsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MerchantCredentialsToolStripMenuItem.Click
        Dim fmc As New configuration
        fmc.ShowDialog()
        fmc.Dispose()

    End Sub

    Private Sub MerchantInformationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MerchantInformationToolStripMenuItem.Click
        Dim frm As New info
        frm.ShowDialog()
        frm.Dispose()

    End Sub

    ''' <summary>
    ''' Opens the activation form only when the machine key is not yet registered, so the menu item
    ''' does nothing once registration succeeds.
    ''' </summary>
    Private Sub ActivateYourSoftwareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActivateYourSoftwareToolStripMenuItem.Click

        If registration.check_registered(clsComputerInfo.GetProcessorId & clsComputerInfo.GetHDSerial) = False Then

            Dim actform As New activate
            actform.ShowDialog()
            actform.Dispose()
        End If
    End Sub

    Private Sub MarsProcessorHelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MarsProcessorHelpToolStripMenuItem.Click
        System.Windows.Forms.Help.ShowHelpIndex(Me, Me.HelpProvider1.HelpNamespace)

    End Sub

    Private Sub AbouNorbetorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbouNorbetorToolStripMenuItem.Click

        Try
            System.Diagnostics.Process.Start("http://www.vendor.example")
        Catch ex As Exception
        End Try


    End Sub

    Private Sub AboutMarsProcessorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutMarsProcessorToolStripMenuItem.Click
        MessageBox.Show("SytaNia" & vbCr & " PayPal Payflow Processor Software " + vbCr + " Copyright © Norbetor, LLC. " & vbCr & " www.vendor.example " & vbCr & " support@vendor.example ", "SytaNia", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub


End Class
