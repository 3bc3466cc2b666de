' Runs card payments through the Payflow SDK for one customer's card and billing details, which
' sit in string properties filled by the long constructor or by setters. paypal submits a sale
' from those properties and writes the outcome back into TRANSACTIONID, L_SHORTMESSAGE and
' L_LONGMESSAGE. void_transaction and refund act on an earlier transaction's reference and return
' a text report instead. Each of the three reads the account login from config.pos before it
' submits anything. paypal and void_transaction then append a line to the transaction log through
' log_transaction.
Imports PayPal.Payments
Imports PayPal.Payments.Common
Imports PayPal.Payments.DataObjects
Imports PayPal.Payments.Common.Utility
Imports PayPal.Payments.Communication
Imports PayPal.Payments.Transactions
''' <summary>
''' Input and output share one instance, so a caller sets the card data, runs paypal, and then reads
''' the results from the same object.
''' </summary>
Public Class transactions
    ''' <summary>
    ''' Backing fields for the public properties below; each property only gets or sets its own
    ''' field, with no checks or conversions.
    ''' </summary>
    Private amount As String
    Private ip As String
    Private cctype As String
    Private ccno As String
    Private expiration As String
    Private security As String
    Private fname As String
    Private lname As String
    Private cc_city As String
    Private address As String
    Private cc_state As String
    Private cc_zip As String
    Private country As String
    Private currency As String
    ''' <summary>
    ''' The fields from avs through shortmsg hold results rather than input, and the long
    ''' constructor leaves them Nothing.
    ''' </summary>
    Private avs As String
    Private trnx As String
    Private tstamp As String
    Private longmsg As String
    Private shortmsg As String
    Private namecard As String
    Private email As String
    Private phone As String
    ''' <summary>
    ''' Each argument is copied into its property; em and ph default to Nothing, which
    ''' log_transaction later writes as empty columns.
    ''' </summary>
    Sub New(ByVal amount As String, ByVal ip As String, ByVal cctype As String, ByVal ccno As String, ByVal expiration As String, ByVal security As String, ByVal fname As String, ByVal lname As String, ByVal cc_city As String, ByVal address As String, ByVal cc_state As String, ByVal cc_zip As String, ByVal country As String, ByVal currency As String, ByVal nameoncard As String, Optional ByVal em As String = Nothing, Optional ByVal ph As String = Nothing)
        AMT = amount
        IPADDRESS = ip
        CREDITCARDTYPE = cctype
        ACCT = ccno
        EXPDATE = expiration
        CVV2 = security
        FIRSTNAME = fname
        LASTNAME = lname
        STREET = address
        CITY = cc_city
        STATE = cc_state
        ZIP = cc_zip
        COUNTRYCODE = country
        CURRENCYCODE = currency
        ' Me is needed here because the parameter nameoncard hides the property NAMEONCARD, since
        ' VB names are not case-sensitive.
        Me.NAMEONCARD = nameoncard
        CUSTOMEREMAIL = em
        CUSTOMERPHONE = ph
    End Sub
    ''' <summary>
    ''' Leaves every field Nothing, so the properties must be set before paypal runs, because paypal
    ''' converts AMT to a number.
    ''' </summary>
    Sub New()

    End Sub
    ''' <summary>
    ''' The amount is kept as text; paypal parses it with CDec and the log calls parse it with CDbl,
    ''' both under the current culture.
    ''' </summary>
    Public Property AMT As String
        Get
            Return amount
        End Get
        Set(ByVal value As String)
            amount = value
        End Set
    End Property
    Public Property IPADDRESS() As String
        Get
            Return ip
        End Get
        Set(ByVal value As String)
            ip = value
        End Set
    End Property
    Public Property CREDITCARDTYPE() As String
        Get
            Return cctype
        End Get
        Set(ByVal value As String)
            cctype = value
        End Set
    End Property
    ''' <summary>
    ''' The card number is held as the plain string given, and paypal passes it unchanged to the SDK
    ''' card object.
    ''' </summary>
    Public Property ACCT() As String
        Get
            Return ccno
        End Get
        Set(ByVal value As String)
            ccno = value
        End Set
    End Property
    Public Property EXPDATE() As String
        Get
            Return expiration
        End Get
        Set(ByVal value As String)
            expiration = value
        End Set
    End Property
    Public Property CVV2() As String
        Get
            Return security
        End Get
        Set(ByVal value As String)
            security = value
        End Set
    End Property
    Public Property FIRSTNAME() As String
        Get
            Return fname
        End Get
        Set(ByVal value As String)
            fname = value
        End Set
    End Property
    Public Property LASTNAME() As String
        Get
            Return lname
        End Get
        Set(ByVal value As String)
            lname = value
        End Set
    End Property
    Public Property STREET() As String
        Get
            Return address
        End Get
        Set(ByVal value As String)
            address = value
        End Set
    End Property
    Public Property CITY() As String
        Get
            Return cc_city
        End Get
        Set(ByVal value As String)
            cc_city = value
        End Set
    End Property
    Public Property STATE() As String
        Get
            Return cc_state
        End Get
        Set(ByVal value As String)
            cc_state = value
        End Set
    End Property
    Public Property ZIP() As String
        Get
            Return cc_zip
        End Get
        Set(ByVal value As String)
            cc_zip = value
        End Set
    End Property
    Public Property COUNTRYCODE() As String
        Get
            Return country
        End Get
        Set(ByVal value As String)
            country = value
        End Set
    End Property
    Public Property CURRENCYCODE() As String
        Get
            Return currency
        End Get
        Set(ByVal value As String)
            currency = value
        End Set
    End Property
    Public Property AVSCODE() As String
        Get
            Return avs
        End Get
        Set(ByVal value As String)
            avs = value
        End Set
    End Property
    Public Property TRANSACTIONID() As String
        Get
            Return trnx
        End Get
        Set(ByVal value As String)
            trnx = value
        End Set
    End Property
    Public Property TIMESTAMP() As String
        Get
            Return tstamp
        End Get
        Set(ByVal value As String)
            tstamp = value
        End Set
    End Property
    ''' <summary>
    ''' Customer-facing text that paypal picks from the result code; it is set only when a
    ''' transaction response arrives.
    ''' </summary>
    Public Property L_SHORTMESSAGE() As String
        Get
            Return shortmsg
        End Get
        Set(ByVal value As String)
            shortmsg = value
        End Set
    End Property
    ''' <summary>
    ''' Multi-line diagnostic text that paypal builds, with its lines separated by vbCr.
    ''' </summary>
    Public Property L_LONGMESSAGE() As String
        Get
            Return longmsg
        End Get
        Set(ByVal value As String)
            longmsg = value
        End Set
    End Property
    Public Property NAMEONCARD() As String
        Get
            Return namecard
        End Get
        Set(ByVal value As String)
            namecard = value
        End Set
    End Property
    Public Property CUSTOMEREMAIL() As String
        Get
            Return email
        End Get
        Set(ByVal value As String)
            email = value
        End Set
    End Property
    Public Property CUSTOMERPHONE() As String
        Get
            Return phone
        End Get
        Set(ByVal value As String)
            phone = value
        End Set
    End Property
    ''' <summary>
    ''' Submits a sale for AMT with the stored card and billing data, and fills the result
    ''' properties from the gateway's reply before it logs the sale.
    ''' </summary>
    Public Sub paypal()
        ' The request id is taken once, before the sale is built, and it is passed to
        ' SaleTransaction so the whole submit carries this single id.
        Dim Request_ID As String = PayflowUtility.RequestId
        Dim cred As New credentials
        ' config.pos is found through the current working directory on file number 2; each pass
        ' reads four lines in the order user, password, partner, vendor, so when the file has
        ' several blocks the last one wins.
        FileOpen(2, "config.pos", OpenMode.Input)
        Do While Not EOF(2)
            cred.PayflowUser = LineInput(2)
            cred.PayflowPassword = LineInput(2)
            cred.Payflowpartner = LineInput(2)
            cred.Payflowvendor = LineInput(2)
        Loop
        FileClose(2)
        ' UserInfo takes user, vendor, partner, password, which is a different order from the
        ' file, so the structure's field names keep the values matched.
        Dim userInfo As New UserInfo(cred.PayflowUser, cred.Payflowvendor, cred.Payflowpartner, cred.PayflowPassword)
        ' The connection uses port 443 and a timeout of 45, with the proxy arguments left empty or
        ' zero.
        Dim payflowConnectionData As New PayflowConnectionData("payflowpro.paypal.com", 443, 45, "", 0, "", "")
        Dim invoice As New Invoice()
        ' CDec throws on a non-numeric AMT before anything is sent, and the currency is fixed to
        ' USD.
        Dim invoiceAmt As New Currency(CDec(AMT), "USD")
        invoice.Amt = invoiceAmt
        ' These invoice references and comments are fixed literals, so every sale carries the same
        ' values.
        invoice.PoNum = "PO12345"
        invoice.InvNum = "INV12345"
        invoice.CustRef = "CustRef1"
        invoice.MerchDescr = "Merchant Descr"
        invoice.MerchSvc = "Merchant Svc"
        invoice.Comment1 = "Comment1"
        invoice.Comment2 = "Comment2"

        'BILLING INFORMATION
        Dim billTo As New BillTo()
        billTo.FirstName = FIRSTNAME
        billTo.LastName = LASTNAME
        billTo.Street = STREET
        billTo.City = CITY
        billTo.State = STATE
        billTo.Zip = ZIP
        ' The country is sent as the fixed code 840, not taken from COUNTRYCODE.
        billTo.BillToCountry = "840"
        invoice.BillTo = billTo


        'SHIPPING INFO
        ' Shipping is a copy of billTo, so it always equals billing.
        Dim shipTo As ShipTo = billTo.Copy()

        invoice.ShipTo = shipTo

        'CUSTOMER INFO
        Dim customerInfo As New CustomerInfo()
        ' The customer code and id are fixed literals, the same on every sale.
        customerInfo.CustCode = "Cust123"
        customerInfo.CustId = "CustomerID"
        invoice.CustomerInfo = customerInfo

        'BUILING CARD DETAILS
        Dim creditCard As New CreditCard(ACCT, EXPDATE)
        ' CVV2 and the cardholder name are attached after the card is built; the number and expiry
        ' go in exactly as stored.
        creditCard.Cvv2 = CVV2
        creditCard.Name = NAMEONCARD

        Dim Tender As New CardTender(creditCard)

        ' The sale bundles the login, connection, invoice and card tender with the request id
        ' taken at the start.
        Dim Trans As New SaleTransaction(userInfo, payflowConnectionData, invoice, Tender, Request_ID)

        'SUBMIT CODE STARTS HERE
        Trans.Verbosity = "MEDIUM"

        'response Get
        Dim Response As Response = Trans.SubmitTransaction()

        Dim duplicate As String

        ' All reading of the response sits inside this check, except for the status and context
        ' lines after it.
        If Not (Response) Is Nothing Then
            Dim trxnResponse As TransactionResponse = Response.TransactionResponse
            If Not (trxnResponse) Is Nothing Then
                TRANSACTIONID = trxnResponse.Pnref
                ' This assignment replaces any earlier long message, so a reused instance starts
                ' fresh; if no transaction response came back, the old text stays and later lines
                ' append to it.
                Me.L_LONGMESSAGE = "Result Code (RESULT) = " & trxnResponse.Result.ToString() & vbCr & "Transaction ID (PNREF) = " & trxnResponse.Pnref & vbCr & "Response Message (RESPMSG) = " & trxnResponse.RespMsg & vbCr & "Authorization (AUTHCODE) = " & trxnResponse.AuthCode & vbCr & "Street Address Match (AVSADDR) = " & trxnResponse.AVSAddr & vbCr & "Streep Zip Match (AVSZIP) = " & trxnResponse.AVSZip & vbCr & "CVV2 Match (CVV2MATCH) = " & trxnResponse.CVV2Match & vbCr & "AMOUNT = " & AMT & vbCr
            End If

            Dim fraudResponse As FraudResponse = Response.FraudResponse

            If Not (fraudResponse) Is Nothing Then
                ' Fraud filter messages are appended only when the SDK returns a fraud response.
                Me.L_LONGMESSAGE = L_LONGMESSAGE & "Fraud Response:" & vbCr & "Pre-Filters (PREFPSMSG) = " & fraudResponse.PreFpsMsg & vbCr & "Post-Filters (POSTFPSMSG) = " & fraudResponse.PostFpsMsg & vbCr
            End If

            ' Duplicate is compared with "1"; any other value, including empty, is reported as not
            ' a duplicate.
            If Not (trxnResponse) Is Nothing Then
                'CHECKING DUPLICATE TRANSACTION
                If trxnResponse.Duplicate = "1" Then
                    duplicate = "Duplicate Transaction"
                Else
                    duplicate = "Not a Duplicate Transaction"
                End If

                Me.L_LONGMESSAGE = L_LONGMESSAGE & duplicate & vbCr

                'LETTING USER KNOW THE RESULT
                Dim user_message As String
                ' Result picks the customer message, and Case Is < 0 catches every negative code.
                ' Codes with no case fall back to the gateway's RESPMSG. For example, 126 with
                ' AVSAddr "Y" and AVSZip "N" gives the billing mismatch text, while 126 with both
                ' "Y" gives the under-review text, the same as 127.
                Select Case trxnResponse.Result
                    Case Is < 0
                        user_message = "There was an error processing your transaction.  Please contact Customer Service." & Environment.NewLine & "Error: " & trxnResponse.Result.ToString()
                    Case 1, 26
                        user_message = "Account configuration issue.  Please verify your login credentials."
                    Case 0
                        user_message = "Transaction was approved."
                    Case 12
                        user_message = "Transaction was declined."
                    Case 13
                        user_message = "Transaction is pending. Contact Customer Service to complete your order."
                    Case 23, 24
                        user_message = "Invalid credit card information. Please re-enter."
                    Case 125
                        user_message = "Transactions has been declined. Contact Customer Service."
                    Case 126
                        ' Or evaluates both sides, so a mismatch on either the address or the zip
                        ' is enough to ask for re-entry.
                        If trxnResponse.AVSAddr <> "Y" Or trxnResponse.AVSZip <> "Y" Then
                            user_message = "Billing information does not match.  Please re-enter."
                        Else
                            user_message = "Transaction is Under Review. We will notify you via e-mail if accepted."
                        End If
                    Case 127
                        user_message = "Transaction is Under Review. We will notify you via e-mail if accepted."
                    Case Else
                        user_message = trxnResponse.RespMsg
                End Select
                ' The short message is only set when a transaction response came back. Otherwise it
                ' keeps whatever value it had before.
                L_SHORTMESSAGE = user_message
                Me.L_LONGMESSAGE = Me.L_LONGMESSAGE & "User Message (RESPMSG) = " & user_message & vbCr & "System Message (TRXNRESPONSE.RESPMSG) = " & trxnResponse.RespMsg
            End If

        End If

        ' The overall status is appended whether or not a transaction response came back.
        Me.L_LONGMESSAGE = L_LONGMESSAGE & "Overall Transaction Status: " & PayflowUtility.GetStatus(Response) & vbCr

        Dim Context As Context = Response.TransactionContext

        ' Context errors are added only when at least one was recorded.
        If Not (Context) Is Nothing AndAlso Context.getErrorCount() > 0 Then
            L_LONGMESSAGE = L_LONGMESSAGE & "Transaction Context Errors: " & Context.ToString() & vbCr
        End If

        ' The sale is logged as type S under TRANSACTIONID, which still holds its earlier value if
        ' no transaction response came back.
        log_transaction(TRANSACTIONID, CDbl(AMT), "S", NAMEONCARD, CUSTOMEREMAIL, CUSTOMERPHONE)
    End Sub
    ''' <summary>
    ''' Voids the transaction named by trxn and returns a text report, or Nothing when no response
    ''' object comes back; the log line is written either way.
    ''' </summary>
    Public Function void_transaction(ByVal trxn As String) As String
        Dim Cred As New credentials
        FileOpen(2, "config.pos", OpenMode.Input)
        Do While Not EOF(2)
            Cred.PayflowUser = LineInput(2)
            Cred.PayflowPassword = LineInput(2)
            Cred.Payflowpartner = LineInput(2)
            Cred.Payflowvendor = LineInput(2)
        Loop
        FileClose(2)
        Dim Info As New UserInfo(Cred.PayflowUser, Cred.Payflowvendor, Cred.Payflowpartner, Cred.PayflowPassword)
        ' The parameterless connection data leaves the host and timeout to the SDK's own defaults,
        ' unlike the explicit settings in paypal.
        Dim Conn As New PayflowConnectionData()
        ' A fresh request id is taken for each void.
        Dim voidTrans As New VoidTransaction(trxn, Info, Conn, PayflowUtility.RequestId)
        Dim Response As Response = voidTrans.SubmitTransaction()
        Dim result As String = Nothing
        If Not (Response) Is Nothing Then
            Dim trxnResponse As DataObjects.TransactionResponse = Response.TransactionResponse
            If Not (trxnResponse) Is Nothing Then
                ' The report uses one NAME = value line per field, and it adds IAVS, which the
                ' sale report does not include.
                result = "RESULT = " & trxnResponse.Result.ToString() & vbCr
                result &= "PNREF = " & trxnResponse.Pnref & vbCr
                result &= "RESPMSG = " & trxnResponse.RespMsg & vbCr
                result &= "AUTHCODE = " & trxnResponse.AuthCode & vbCr
                result &= "AVSADDR = " & trxnResponse.AVSAddr & vbCr
                result &= "AVSZIP = " & trxnResponse.AVSZip & vbCr
                result &= "IAVS = " & trxnResponse.IAVS & vbCr
            End If

            Dim fraudResponse As FraudResponse = Response.FraudResponse
            If Not fraudResponse Is Nothing Then
                result &= "PREFPSMSG = " & fraudResponse.PreFpsMsg & vbCr
                result &= "POSTFPSMSG = " & fraudResponse.PostFpsMsg & vbCr
            End If

            ' The status is appended with no label in front of it.
            result &= PayflowUtility.GetStatus(Response) & vbCr
            Dim Context As Context = Response.TransactionContext
            If Not (Context) Is Nothing AndAlso Context.getErrorCount() > 0 Then
                result &= "Transaction Errors = " & Context.ToString() & vbCr
            End If
        End If
        ' The log line carries the voided number trxn, with this instance's AMT (0 when unset).
        log_transaction(trxn, CDbl(AMT), "V", NAMEONCARD, CUSTOMEREMAIL, CUSTOMERPHONE)
        Return result
    End Function
    ''' <summary>
    ''' Issues a credit against the transaction reference tx by sending a raw name-value request
    ''' string, not the object model used by paypal and void_transaction. No return type is
    ''' declared, so the report string comes back as Object, and nothing is written to the log.
    ''' </summary>
    Function refund(ByVal tx As String)
        Dim result As String = Nothing
        Dim cred As New credentials
        FileOpen(2, "config.pos", OpenMode.Input)
        Do While Not EOF(2)
            cred.PayflowUser = LineInput(2)
            cred.PayflowPassword = LineInput(2)
            cred.Payflowpartner = LineInput(2)
            cred.Payflowvendor = LineInput(2)
        Loop
        FileClose(2)
        ' TRXTYPE=C with TENDER=C asks for a card credit, and ORIGID links it to tx. The
        ' credentials and tx are inserted as-is, and the request carries no amount of its own.
        Dim request As String = "TRXTYPE=C" & "&TENDER=C" & "&USER=" & cred.PayflowUser & "&VENDOR=" & cred.Payflowvendor & "&PARTNER=" & cred.Payflowpartner & "&PWD=" & cred.PayflowPassword & "&ORIGID=" & tx
        Dim api As New PayflowNETAPI
        Dim resp As String = api.SubmitTransaction(request, PayflowUtility.RequestId)
        ' result starts as Nothing, which & treats as empty, so the report begins with the raw
        ' response string.
        result = result & "Response = " & resp & vbCr
        Dim context As String = api.TransactionContext.ToString()
        ' Only non-empty context text from the SDK is added to the report.
        If Not (context) Is Nothing AndAlso context.Length > 0 Then
            result = result & "Transaction Errors from SDK = " & context & vbCr
        End If
        ' GetStatus is given the raw response string here, not a Response object.
        result = result & "Status: " + PayflowUtility.GetStatus(resp) & vbCr
        Return result
    End Function
    ''' <summary>
    ''' Appends one comma-joined line per call, opening and closing file number 1 each time so the
    ''' log is never left open between calls. A Nothing email or phone prints as an empty column;
    ''' for example, a sale with no phone gives a line like "PNREF,25.5,S,Name,mail," with a
    ''' trailing comma.
    ''' </summary>
    Sub log_transaction(ByVal tr As String, ByVal am As Double, ByVal tr_type As String, ByVal customer As String, Optional ByVal email As String = Nothing, Optional ByVal phone As String = Nothing)
        FileOpen(1, "c:\data\transaction_log.trx", OpenMode.Append)
        PrintLine(1, tr & "," & am & "," & tr_type & "," & customer & "," & email & "," & phone)
        FileClose(1)
    End Sub
    ''' <summary>
    ''' Holds one login read from config.pos; which line fills which field is set by the read order
    ''' in each method, not by the order of the fields here.
    ''' </summary>
    Structure credentials
        Dim PayflowUser As String
        Dim Payflowvendor As String
        Dim Payflowpartner As String
        Dim PayflowPassword As String
    End Structure
End Class
