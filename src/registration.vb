''' <summary>
''' Asks the vendor's licence server, whose address is the licenceserver setting in the program's
''' config file, about this machine's key.
''' </summary>
Public Class registration
    ''' <summary>
    ''' True only when the server answers yes; no answer counts as no.
    ''' </summary>
    Public Shared Function check_registered(ByVal key As String) As Boolean
        Return ask("key=" & Uri.EscapeDataString(key)) = "yes"
    End Function

    ''' <summary>
    ''' The server's answer to the query, or Nothing when it cannot be reached.
    ''' </summary>
    Public Shared Function ask(ByVal query As String) As String
        Try
            Using client As New Net.WebClient
                Return client.DownloadString(ConfigurationManager.AppSettings("licenceserver") & "?" & query)
            End Using
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
End Class
