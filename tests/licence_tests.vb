Imports System.Configuration
Imports SytaNia

Public Class licence_tests
    Inherits workspace

    ''' <summary>
    ''' Runs the licence server stand-in at the program's configured address while action runs.
    ''' </summary>
    Private Shared Sub with_licence_server(ByVal action As Action)
        ' The configured licenceserver address is passed as the stub's only argument and becomes
        ' its listener prefix, so the program and the stub meet at the same URL.
        Dim server As Process = Process.Start("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "licenceserver.exe") & """ " & ConfigurationManager.AppSettings("licenceserver"))
        Try
            ' This polls up to 100 times, 100 ms apart (about 10 s), until any answer comes back;
            ' an empty query still gets the refusal text, which proves the listener is up.
            For i As Integer = 1 To 100
                If registration.ask("") IsNot Nothing Then Exit For
                Threading.Thread.Sleep(100)
            Next
            action()
        Finally
            ' Killing in Finally stops the server even when an assertion throws, and WaitForExit
            ' waits until the process has ended before the next test starts.
            server.Kill()
            server.WaitForExit()
        End Try
    End Sub

    <Fact>
    Public Sub registration_is_refused_by_the_server_and_without_one()
        ' With no server running, ask gives Nothing and check_registered counts that as not
        ' registered.
        Assert.Null(registration.ask("key=ABC"))
        Assert.False(registration.check_registered("ABC"))
        with_licence_server(Sub()
                                Assert.Equal("This key or activation code is not registered.", registration.ask("key=ABC"))
                                Assert.False(registration.check_registered("ABC"))
                            End Sub)
    End Sub

    <Fact>
    Public Sub activate_is_offered_and_shows_the_refusal()
        set_up_merchant()
        with_licence_server(Sub()
                                Dim f As Form1 = start()
                                ' The test expects the activate menu to stay enabled while the
                                ' server refuses this machine's key.
                                Assert.True(f.ActivateYourSoftwareToolStripMenuItem.Enabled)
                                Dim a As New activate
                                a.Show()
                                ' An empty code is refused locally with the exclamation box,
                                ' before any request is sent.
                                Assert.Equal({"Empty Field: Please enter your activation code."}, answer(Sub() a.Button1.PerformClick()))
                                a.TextBox1.Text = "CODE-1234"
                                ' The server's refusal text is shown word for word as the message,
                                ' and the form is expected to stay open afterwards.
                                Assert.Equal({"Not Activated: This key or activation code is not registered."}, answer(Sub() a.Button1.PerformClick()))
                                Assert.True(a.Visible)
                            End Sub)
    End Sub

    <Fact>
    Public Sub after_ten_deals_a_charge_asks_to_activate_and_charges_nothing()
        set_up_merchant()
        ' Ten stored deals put the workspace past the trial, so the next charge is expected to ask
        ' for activation instead of charging.
        For i As Integer = 1 To 10
            store("PNREF" & i, "JOHNDOE")
        Next
        Dim f As Form1 = start()
        Const expired As String = "Expired: Trial period is over. Would you like to activate your software now?"
        ' Answering Yes is expected to open the "Activate Your Software" dialog, which answer then
        ' closes with its default reply.
        Assert.Equal({expired, "Activate Your Software"}, charge(f, "4111111111111111", Today.Year + 1, DialogResult.Yes))
        Assert.Equal({expired}, charge(f, "4111111111111111", Today.Year + 1, DialogResult.No))
        ' After both attempts no deal is added, no transaction number is shown and no transaction
        ' log is written.
        Assert.Equal(10, dbase.records)
        Assert.Equal("", f.TextBox18.Text)
        Assert.False(File.Exists(log))
    End Sub
End Class
