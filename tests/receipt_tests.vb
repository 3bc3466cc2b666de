Imports System.Drawing.Printing
Imports SytaNia

Public Class receipt_tests
    Inherits workspace

    ''' <summary>
    ''' Folder under HOME where the virtual printer drops its PDF files.
    ''' </summary>
    Private Shared ReadOnly pdfs As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")

    ''' <summary>
    ''' The text and the fonts of the next PDF that the virtual printer writes while print runs.
    ''' </summary>
    Private Shared Function printed(ByVal print As Action) As String()
        ' Files present before printing are remembered, so only a file that appears afterwards
        ' counts.
        Dim before As String() = If(Directory.Exists(pdfs), Directory.GetFiles(pdfs), {})
        print()
        ' Polls up to 300 times at 100 ms, about 30 seconds, and reads a new file only once
        ' pdfinfo succeeds on it, so a half-written PDF is skipped.
        For i As Integer = 1 To 300
            Threading.Thread.Sleep(100)
            Dim pdf As String = If(Directory.Exists(pdfs), Directory.GetFiles(pdfs).Except(before).FirstOrDefault, Nothing)
            ' Element 0 is the page text from pdftotext and element 1 is the font list from
            ' pdffonts.
            If pdf IsNot Nothing AndAlso run("pdfinfo", pdf) <> "" Then Return {run("pdftotext", pdf & " -"), run("pdffonts", pdf)}
        Next
        Throw New TimeoutException("nothing was printed")
    End Function

    Private Shared Function run(ByVal tool As String, ByVal arguments As String) As String
        Dim p As Process = Process.Start(New ProcessStartInfo(tool, arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True})
        ' Standard output is read to its end before waiting, so a full pipe cannot block the tool;
        ' a tool that exits with a nonzero code yields an empty string.
        Dim output As String = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return If(p.ExitCode = 0, output, "")
    End Function

    <Fact>
    Public Sub merchant_information_needs_every_field_and_writes_info_pos()
        Dim i As New info
        i.Show()
        i.TextBox1.Text = "Acme Shop"
        i.TextBox2.Text = "1 Main St, Salem"
        ' Only two of the three fields are filled, so the click must be refused and info.pos must
        ' not be written.
        Assert.Equal({"Empty Field: All fields are required. Please try again."}, answer(Sub() i.Button1.PerformClick()))
        Assert.False(File.Exists("info.pos"))

        i.TextBox3.Text = "555-0100"
        answer(Sub() i.Button1.PerformClick())
        Assert.Equal({"Acme Shop", "1 Main St, Salem", "555-0100"}, File.ReadAllLines("info.pos"))
    End Sub

    <Fact>
    Public Sub a_charge_prints_its_receipt_and_print_prints_it_again()
        set_up_merchant()
        Dim f As Form1 = start()
        ' The same checks run on the receipt printed by the charge itself and on the one printed
        ' again from the menu.
        For Each receipt As String() In {printed(Sub() charge(f, "4111111111111111", Today.Year + 1)), printed(Sub() f.ToolStripMenuItem1.PerformClick())}
            ' Card Number shows only the last four digits, and the label Transactio ID is expected
            ' exactly as written.
            For Each line As String In {"Acme Shop", "1 Main St, Salem", "Phone: 555-0100", "Total Charge: $ 12.5", "Card Number: 1111", "Name On Card: JOHNDOE", "Transactio ID: " & f.TextBox18.Text, "Date: ", "Status: Transaction was approved."}
                Assert.Contains(line, receipt(0))
            Next
            ' The <B> tags must not appear as text, and a bold font in the PDF shows that they
            ' were turned into bold type.
            Assert.DoesNotContain("<B>", receipt(0))
            Assert.Contains("Bold", receipt(1))
        Next
    End Sub

    <Fact>
    Public Sub print_needs_the_card_transaction_and_amount()
        set_up_merchant()
        Dim f As Form1 = start()
        ' Without info.pos, the merchant prompt shows whether printing got past its input checks.
        File.Delete("info.pos")
        f.TextBox1.Text = "4111111111111111"
        f.TextBox19.Text = "12.50"
        ' With no PNREF yet, the print is expected to raise no prompt at all.
        Assert.Empty(answer(Sub() f.ToolStripMenuItem1.PerformClick()))
        f.TextBox18.Text = "PNREF0000001"
        Assert.Equal({"Merchant Information"}, answer(Sub() f.ToolStripMenuItem1.PerformClick()))
    End Sub

    <Fact>
    Public Sub printer_carries_lines_that_do_not_fit_onto_a_next_page()
        Dim pages = Function(lines As Integer)
                        ' Every line is the same tab and bold-tagged text, so only the number of
                        ' lines decides the page count.
                        Dim p As New printer(String.Join(vbNewLine, Enumerable.Repeat(vbTab & "<B>Total:</B> 12.5", lines)), Nothing)
                        ' The preview controller keeps the pages in memory instead of sending them
                        ' to a printer, so they can be counted.
                        Dim preview As New PreviewPrintController
                        p.PrintController = preview
                        p.Print()
                        Return preview.GetPreviewPageInfo().Length
                    End Function
        Assert.Equal(1, pages(10))
        ' Ten lines fit on one page, while 200 lines must spill onto at least one more page.
        Assert.InRange(pages(200), 2, 10)
    End Sub
End Class
