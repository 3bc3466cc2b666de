Public Class StringFunctions
    Private Shared rnd As New Random

    ''' <summary>
    ''' A random whole number from min to max, both included.
    ''' </summary>
    Public Shared Function RandomNumber(ByVal max As Integer, ByVal min As Integer) As Integer
        Return rnd.Next(min, max + 1)
    End Function

    ''' <summary>
    ''' How many times find stands in text.
    ''' </summary>
    Public Shared Function CountTotal(ByVal text As String, ByVal find As String) As Integer
        Return (text.Length - text.Replace(find, "").Length) \ find.Length
    End Function
End Class
