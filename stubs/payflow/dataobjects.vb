' Stand-in for PayPal's Payflow .NET SDK (PayPal.Payments.DataObjects): the parts of a request,
' and the response that the gateway stand-in in gateway.vb gives.
Namespace PayPal.Payments.DataObjects
    Public Class UserInfo
        Friend ReadOnly User, Vendor, Partner, Password As String

        Public Sub New(ByVal user As String, ByVal vendor As String, ByVal partner As String, ByVal password As String)
            Me.User = user
            Me.Vendor = vendor
            Me.Partner = partner
            Me.Password = password
        End Sub
    End Class

    ''' <summary>
    ''' Where the gateway is reached; the stand-in is reached in-process, so nothing is kept.
    ''' </summary>
    Public Class PayflowConnectionData
        Public Sub New()
        End Sub

        ''' <summary>
        ''' This stub ignores every argument and keeps nothing, unlike the SDK class, which holds
        ''' the host, port, timeout and proxy settings used to reach the gateway.
        ''' </summary>
        Public Sub New(ByVal host As String, ByVal port As Integer, ByVal timeout As Integer, ByVal proxyAddress As String, ByVal proxyPort As Integer, ByVal proxyLogon As String, ByVal proxyPassword As String)
        End Sub
    End Class

    Public Class Currency
        Friend ReadOnly Amount As Decimal
        Friend ReadOnly Code As String

        Public Sub New(ByVal amount As Decimal, ByVal code As String)
            Me.Amount = amount
            Me.Code = code
        End Sub
    End Class

    Public Class Invoice
        Public Property Amt As Currency
        Public Property PoNum As String
        Public Property InvNum As String
        Public Property CustRef As String
        Public Property MerchDescr As String
        Public Property MerchSvc As String
        Public Property Comment1 As String
        Public Property Comment2 As String
        Public Property BillTo As BillTo
        Public Property ShipTo As ShipTo
        Public Property CustomerInfo As CustomerInfo
    End Class

    Public Class ShipTo
        Public Property FirstName As String
        Public Property LastName As String
        Public Property Street As String
        Public Property City As String
        Public Property State As String
        Public Property Zip As String
    End Class

    Public Class BillTo
        Inherits ShipTo
        Public Property BillToCountry As String

        ''' <summary>
        ''' The same name and address, to ship to.
        ''' </summary>
        Public Function Copy() As ShipTo
            Return New ShipTo With {.FirstName = FirstName, .LastName = LastName, .Street = Street, .City = City, .State = State, .Zip = Zip}
        End Function
    End Class

    Public Class CustomerInfo
        Public Property CustCode As String
        Public Property CustId As String
    End Class

    Public Class CreditCard
        Friend ReadOnly Acct, ExpDate As String
        Public Property Cvv2 As String
        Public Property Name As String

        Public Sub New(ByVal acct As String, ByVal expDate As String)
            Me.Acct = acct
            Me.ExpDate = expDate
        End Sub
    End Class

    Public Class CardTender
        Friend ReadOnly Card As CreditCard

        Public Sub New(ByVal card As CreditCard)
            Me.Card = card
        End Sub
    End Class

    Public Class TransactionResponse
        Public ReadOnly Result As Integer
        Public ReadOnly Pnref, RespMsg, AuthCode, AVSAddr, AVSZip, CVV2Match, Duplicate, IAVS As String

        Friend Sub New(ByVal f As Dictionary(Of String, String))
            Result = CInt(f("RESULT"))
            Pnref = f("PNREF")
            RespMsg = f("RESPMSG")
            f.TryGetValue("AUTHCODE", AuthCode)
            f.TryGetValue("AVSADDR", AVSAddr)
            f.TryGetValue("AVSZIP", AVSZip)
            f.TryGetValue("CVV2MATCH", CVV2Match)
            f.TryGetValue("DUPLICATE", Duplicate)
            f.TryGetValue("IAVS", IAVS)
        End Sub
    End Class

    ''' <summary>
    ''' The fraud filters' messages; the gateway stand-in runs no filters, so a response has none.
    ''' </summary>
    Public Class FraudResponse
        Public ReadOnly PreFpsMsg, PostFpsMsg As String
    End Class

    Public Class Response
        Friend ReadOnly ResponseString As String
        Public ReadOnly TransactionResponse As TransactionResponse
        Public ReadOnly FraudResponse As FraudResponse
        Public ReadOnly TransactionContext As Common.Context

        Friend Sub New(ByVal responseString As String, ByVal context As Common.Context)
            Me.ResponseString = responseString
            TransactionResponse = New TransactionResponse(Communication.gateway.parse(responseString))
            TransactionContext = context
        End Sub
    End Class
End Namespace
