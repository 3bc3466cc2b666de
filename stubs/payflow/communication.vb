' Stand-in for PayPal's Payflow .NET SDK (PayPal.Payments.Communication): a request goes to the
' gateway stand-in in gateway.vb instead of the Payflow servers.
Namespace PayPal.Payments.Communication
    Public Class PayflowNETAPI
        Public ReadOnly Property TransactionContext As New Common.Context

        ''' <summary>
        ''' Sends a name-value request and gives the gateway's name-value answer. A request that
        ''' fails gives a negative RESULT and an error in TransactionContext.
        ''' </summary>
        Public Function SubmitTransaction(ByVal request As String, ByVal requestId As String) As String
            Try
                Return gateway.answer(request)
            Catch ex As Exception
                TransactionContext.AddError(ex.Message)
                Return "RESULT=-1&RESPMSG=" & ex.Message
            End Try
        End Function
    End Class
End Namespace
