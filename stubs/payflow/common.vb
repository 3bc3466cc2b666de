' Stand-in for PayPal's Payflow .NET SDK (PayPal.Payments.Common): no gateway can be reached here,
' so requests go to the gateway stand-in in gateway.vb.
Namespace PayPal.Payments.Common
    ''' <summary>
    ''' The errors met while a request was sent.
    ''' </summary>
    Public Class Context
        Private ReadOnly errors As New List(Of String)

        Friend Sub AddError(ByVal message As String)
            errors.Add(message)
        End Sub

        Public Function getErrorCount() As Integer
            Return errors.Count
        End Function

        Public Overrides Function ToString() As String
            Return String.Join(vbCr, errors)
        End Function
    End Class
End Namespace

Namespace PayPal.Payments.Common.Utility
    Public Class PayflowUtility
        Public Shared ReadOnly Property RequestId As String
            Get
                Return Guid.NewGuid().ToString("N")
            End Get
        End Property

        Public Shared Function GetStatus(ByVal resp As DataObjects.Response) As String
            Return GetStatus(resp.ResponseString)
        End Function

        ''' <summary>
        ''' The outcome of a name-value response such as RESULT=0&amp;PNREF=...&amp;RESPMSG=Approved.
        ''' </summary>
        Public Shared Function GetStatus(ByVal resp As String) As String
            Dim fields As Dictionary(Of String, String) = Communication.gateway.parse(resp)
            If fields("RESULT") = "0" Then Return "Transaction Successful"
            Return "Transaction Failed: " & fields("RESPMSG")
        End Function
    End Class
End Namespace
