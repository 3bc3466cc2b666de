Imports System.Drawing.Printing
Imports System.Text.RegularExpressions

''' <summary>
''' Prints a text line by line in Font: the parts between &lt;B&gt; and &lt;/B&gt; in bold, without the
''' tags, each tab as one step of indentation, and the lines that do not fit on the next page.
''' </summary>
Public Class printer
    Inherits PrintDocument

    Private ReadOnly lines() As String
    Private line As Integer
    Public Property Font As New Font("Tahoma", 10)

    ''' <summary>
    ''' printerName Nothing leaves the default printer.
    ''' </summary>
    Sub New(ByVal text As String, ByVal printerName As String)
        lines = text.Replace(vbCrLf, vbLf).Split(vbLf)
        If printerName IsNot Nothing Then PrinterSettings.PrinterName = printerName
    End Sub

    Protected Overrides Sub OnBeginPrint(ByVal e As PrintEventArgs)
        line = 0
        MyBase.OnBeginPrint(e)
    End Sub

    Protected Overrides Sub OnPrintPage(ByVal e As PrintPageEventArgs)
        Dim bold As New Font(Font, FontStyle.Bold)
        Dim format As New StringFormat(StringFormat.GenericTypographic)
        Dim height As Single = Font.GetHeight(e.Graphics)
        Dim y As Single = e.MarginBounds.Top
        format.FormatFlags = format.FormatFlags Or StringFormatFlags.MeasureTrailingSpaces

        Do While line < lines.Length And y + height <= e.MarginBounds.Bottom
            Dim x As Single = e.MarginBounds.Left
            Dim isbold As Boolean = False
            For Each part As String In Regex.Split(lines(line), "(<B>|</B>|\t)")
                If part = "<B>" Or part = "</B>" Then
                    isbold = (part = "<B>")
                ElseIf part = vbTab Then
                    x += height * 2
                ElseIf part <> "" Then
                    e.Graphics.DrawString(part, If(isbold, bold, Font), Brushes.Black, x, y, format)
                    x += e.Graphics.MeasureString(part, If(isbold, bold, Font), New PointF(x, y), format).Width
                End If
            Next
            y += height
            line += 1
        Loop
        bold.Dispose()
        e.HasMorePages = line < lines.Length
        MyBase.OnPrintPage(e)
    End Sub
End Class
