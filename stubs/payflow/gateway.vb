' Stand-in for the Payflow gateway: works out each answer from the request. The sales it approved,
' and the voids and credits against them, are kept in payflow_gateway.txt in the current folder.
Namespace PayPal.Payments.Communication
    Friend Class gateway
        Private Const book As String = "payflow_gateway.txt"
        Private Shared rnd As New Random

        Friend Shared Function parse(ByVal text As String) As Dictionary(Of String, String)
            Dim fields As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each name As String In New String() {"RESULT", "PNREF", "RESPMSG", "USER", "VENDOR", "PARTNER", "PWD", "TRXTYPE", "AMT", "ACCT", "EXPDATE", "ORIGID", "STREET", "ZIP", "CVV2"}
                fields(name) = ""
            Next
            For Each pair As String In text.Split("&"c)
                Dim i As Integer = pair.IndexOf("="c)
                If i > 0 Then fields(pair.Substring(0, i)) = pair.Substring(i + 1)
            Next
            Return fields
        End Function

        Friend Shared Function answer(ByVal request As String) As String
            Dim f As Dictionary(Of String, String) = parse(request)
            ' Any non-empty credentials pass here, while the real gateway checks them against the
            ' merchant's account.
            If f("USER") = "" Or f("VENDOR") = "" Or f("PARTNER") = "" Or f("PWD") = "" Then Return "RESULT=1&RESPMSG=User authentication failed"
            Select Case f("TRXTYPE")
                Case "S"
                    Dim amt As Decimal
                    Dim expires As Date
                    If Not Decimal.TryParse(f("AMT"), NumberStyles.Number, CultureInfo.InvariantCulture, amt) OrElse amt <= 0 Then Return "RESULT=4&RESPMSG=Invalid amount"
                    If Not luhn(f("ACCT")) Then Return "RESULT=23&RESPMSG=Invalid account number"
                    If Not Date.TryParseExact(f("EXPDATE"), "MMyy", CultureInfo.InvariantCulture, DateTimeStyles.None, expires) OrElse expires < New Date(Today.Year, Today.Month, 1) Then Return "RESULT=24&RESPMSG=Invalid expiration date"
                    Dim pnref As String = new_pnref()
                    File.AppendAllText(book, "S," & pnref & vbLf)
                    ' AVSADDR, AVSZIP and CVV2MATCH only tell whether the field was sent, whereas
                    ' the real gateway reports the issuer's match result.
                    Return "RESULT=0&PNREF=" & pnref & "&RESPMSG=Approved&AUTHCODE=" & rnd.Next(100000, 1000000) & "&AVSADDR=" & If(f("STREET") = "", "N", "Y") & "&AVSZIP=" & If(f("ZIP") = "", "N", "Y") & "&CVV2MATCH=" & If(f("CVV2") = "", "N", "Y")
                Case "V", "C"
                    Dim booked As String() = If(File.Exists(book), File.ReadAllLines(book), New String() {})
                    If Array.IndexOf(booked, "S," & f("ORIGID")) < 0 Or Array.IndexOf(booked, "V," & f("ORIGID")) >= 0 Or Array.IndexOf(booked, "C," & f("ORIGID")) >= 0 Then Return "RESULT=19&RESPMSG=Original transaction ID not found"
                    File.AppendAllText(book, f("TRXTYPE") & "," & f("ORIGID") & vbLf)
                    Return "RESULT=0&PNREF=" & new_pnref() & "&RESPMSG=Approved"
                Case Else
                    Return "RESULT=3&RESPMSG=Invalid transaction type"
            End Select
        End Function

        Private Shared Function new_pnref() As String
            Dim pnref As String = ""
            For i As Integer = 1 To 12
                pnref &= "ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789"(rnd.Next(36))
            Next
            Return pnref
        End Function

        Private Shared Function luhn(ByVal number As String) As Boolean
            Dim sum As Integer = 0
            If number = "" Then Return False
            For i As Integer = 0 To number.Length - 1
                If Not Char.IsDigit(number(number.Length - 1 - i)) Then Return False
                Dim d As Integer = Val(number(number.Length - 1 - i)) * If(i Mod 2 = 1, 2, 1)
                sum += If(d > 9, d - 9, d)
            Next
            Return sum Mod 10 = 0
        End Function
    End Class
End Namespace
