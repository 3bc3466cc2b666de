' Stand-in for PayPal's Payflow .NET SDK (PayPal.Payments.Transactions): a transaction is sent as
' a name-value request to the gateway stand-in in gateway.vb.
Namespace PayPal.Payments.Transactions
    Public MustInherit Class BaseTransaction
        Private ReadOnly user As DataObjects.UserInfo
        Private ReadOnly requestId As String
        Public Property Verbosity As String

        Protected Sub New(ByVal user As DataObjects.UserInfo, ByVal requestId As String)
            Me.user = user
            Me.requestId = requestId
        End Sub

        ''' <summary>
        ''' TRXTYPE and the fields of this kind of transaction.
        ''' </summary>
        Protected MustOverride Function fields() As String

        Public Function SubmitTransaction() As DataObjects.Response
            Dim api As New Communication.PayflowNETAPI
            Dim request As String = fields() & "&TENDER=C&USER=" & user.User & "&VENDOR=" & user.Vendor & "&PARTNER=" & user.Partner & "&PWD=" & user.Password & "&VERBOSITY=" & Verbosity
            Return New DataObjects.Response(api.SubmitTransaction(request, requestId), api.TransactionContext)
        End Function
    End Class

    Public Class SaleTransaction
        Inherits BaseTransaction
        Private ReadOnly invoice As DataObjects.Invoice
        Private ReadOnly tender As DataObjects.CardTender

        Public Sub New(ByVal user As DataObjects.UserInfo, ByVal connection As DataObjects.PayflowConnectionData, ByVal invoice As DataObjects.Invoice, ByVal tender As DataObjects.CardTender, ByVal requestId As String)
            MyBase.New(user, requestId)
            Me.invoice = invoice
            Me.tender = tender
        End Sub

        Protected Overrides Function fields() As String
            Dim b As DataObjects.BillTo = invoice.BillTo
            Return "TRXTYPE=S&AMT=" & invoice.Amt.Amount.ToString("0.00", CultureInfo.InvariantCulture) & "&CURRENCY=" & invoice.Amt.Code & "&ACCT=" & tender.Card.Acct & "&EXPDATE=" & tender.Card.ExpDate & "&CVV2=" & tender.Card.Cvv2 & "&NAME=" & tender.Card.Name & "&FIRSTNAME=" & b.FirstName & "&LASTNAME=" & b.LastName & "&STREET=" & b.Street & "&CITY=" & b.City & "&STATE=" & b.State & "&ZIP=" & b.Zip & "&BILLTOCOUNTRY=" & b.BillToCountry
        End Function
    End Class

    Public Class VoidTransaction
        Inherits BaseTransaction
        Private ReadOnly origId As String

        ''' <summary>
        ''' Here too the connection argument is ignored.
        ''' </summary>
        Public Sub New(ByVal origId As String, ByVal user As DataObjects.UserInfo, ByVal connection As DataObjects.PayflowConnectionData, ByVal requestId As String)
            MyBase.New(user, requestId)
            Me.origId = origId
        End Sub

        Protected Overrides Function fields() As String
            Return "TRXTYPE=V&ORIGID=" & origId
        End Function
    End Class
End Namespace
