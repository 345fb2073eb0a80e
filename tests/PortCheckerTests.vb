' One class, so xunit runs these one at a time: they share the module logging and My.Forms.
Public Class PortCheckerTests

    ''' <summary>
    ''' StartUnderTest subclasses the application class so the test can reach its protected startup
    ''' members: it runs the splash and main-form creation hooks and reads the configured shutdown
    ''' style without starting the message loop.
    ''' </summary>
    Private Class StartUnderTest
        Inherits BraveZa.My.MyApplication

        ''' <summary>
        ''' The splash screen comes first and the main form second, the order in which the
        ''' assertions index the returned array.
        ''' </summary>
        Public Function CreateForms() As Form()
            OnCreateSplashScreen()
            OnCreateMainForm()
            Return {SplashScreen, MainForm}
        End Function

        Public Function ConfiguredShutdownStyle() As ShutdownMode
            Return ShutdownStyle
        End Function
    End Class

    ''' <summary>
    ''' The tests share the logging module, so each test that reads it first clears the lists and
    ''' resets the summary, results and log; otherwise entries from an earlier test would show up in
    ''' its assertions.
    ''' </summary>
    Private Shared Sub ResetLogging()
        logging.blockages.Clear()
        logging.successes.Clear()
        logging.serverDNS.Clear()
        logging.resolutionSummary = Nothing
        logging.results = Nothing
        logging.SoftwareLog = ""
    End Sub

    ''' <summary>
    ''' Under ShutdownMode.AfterAllFormsClose the process keeps running when the welcome screen
    ''' closes and the testing screen takes over; the loop shows and closes each screen to check
    ''' that it can be displayed.
    ''' </summary>
    <Fact>
    Public Sub StartShowsSplashThenWelcomeScreenAndOutlivesTheMainForm()
        Dim start As New StartUnderTest()
        Dim forms As Form() = start.CreateForms()
        Assert.IsType(Of SplashScreen1)(forms(0))
        Assert.IsType(Of interview)(forms(1))
        Assert.Equal(ShutdownMode.AfterAllFormsClose, start.ConfiguredShutdownStyle())
        For Each shown As Form In {forms(0), forms(1), New testPorts()}
            shown.Show()
            Assert.True(shown.Visible)
            shown.Close()
        Next
    End Sub

    <Fact>
    Public Sub NextOpensTheTestingScreenAndClosesTheWelcomeScreen()
        Dim welcome As interview = BraveZa.My.MyProject.Forms.interview
        welcome.Show()
        welcome.cmdNext.PerformClick()
        ' Pumps pending window messages so that the close and show set off by the click have
        ' finished before the assertions run.
        Application.DoEvents()
        Assert.True(welcome.IsDisposed)
        Assert.True(BraveZa.My.MyProject.Forms.testPorts.Visible)
        BraveZa.My.MyProject.Forms.testPorts.Close()
    End Sub

    <Fact>
    Public Sub PortTestRecordsAnOpenPortAsSuccessAndAClosedOneAsBlockage()
        ResetLogging()
        ' Port 0 lets the system pick a free port, which is read back from LocalEndpoint; while
        ' the listener is running the first check connects, and once it is stopped the same port
        ' refuses the second.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port As Integer = CType(listener.LocalEndpoint, IPEndPoint).Port
        Dim host As String = IPAddress.Loopback.ToString()
        Using testing As New testPorts()
            Assert.True(testing.testPort(host, port))
            listener.Stop()
            Assert.False(testing.testPort(host, port))
        End Using
        ' Each outcome is recorded as a host string followed by a port string, so a single check
        ' adds two entries to its list.
        Assert.Equal({host, port.ToString()}, logging.successes)
        Assert.Equal({host, port.ToString()}, logging.blockages)
        Assert.Contains("Port " & port & " successfully connected to " & host & ".", logging.SoftwareLog)
        Assert.Contains("Port " & port & " FAILED to connect to " & host & ".", logging.SoftwareLog)
    End Sub

    <Fact>
    Public Sub TestingScreenRunsEveryPortThenShowsTheResults()
        ResetLogging()
        Dim testing As testPorts = BraveZa.My.MyProject.Forms.testPorts
        testing.Show()
        ' The testing screen runs its checks and opens the results screen by itself; this loop
        ' pumps messages until a connectionResult form appears or 30 seconds pass, after which
        ' Single fails if none opened.
        Dim deadline As Date = Date.Now.AddSeconds(30)
        Do While Application.OpenForms.OfType(Of connectionResult)().Count() = 0 AndAlso Date.Now < deadline
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
        Dim results As connectionResult = Application.OpenForms.OfType(Of connectionResult)().Single()
        Assert.True(testing.IsDisposed)
        Dim summary As String = logging.resolutionSummary
        Dim servers As String() = serverInformation.getConnectionInfo()
        ' getConnectionInfo returns host and port alternately, so stepping by two visits each
        ' pair; either outcome is accepted, because only the presence of every server in the
        ' summary is checked.
        For i As Integer = 0 To servers.Length - 1 Step 2
            Assert.True(summary.Contains("- Port " & servers(i + 1) & " (failed to connect to " & servers(i) & ")") _
                OrElse summary.Contains("- Port " & servers(i + 1) & " (successfully connected to " & servers(i) & ")"), servers(i) & ":" & servers(i + 1))
        Next
        Assert.Contains("The following DNS servers were found for your connections.", summary)
        Assert.Equal(summary, results.txtSummary.Text)
        Assert.Equal(logging.SoftwareLog, results.txtLog.Text)
        results.Close()
    End Sub

    <Fact>
    Public Sub SummaryListsEveryBlockageAndSaysWhenNoPortPassed()
        ResetLogging()
        ' Blockages with no successes make the summary open with the problem text and say that no
        ' port passed; serverDNS holds an adapter name followed by its DNS server, listed as "-
        ' server (adapter)".
        logging.blockages.AddRange({"omr.ondemand.example", "8561", "mid.ondemand.example", "443"})
        logging.serverDNS.AddRange({"eth0", "dns.example"})
        logging.compileResolutionSummary()
        Dim summary As String = logging.resolutionSummary
        Assert.StartsWith("The GARRETRA OnDemand Port Checker has detected a problem", summary)
        Assert.Contains("- Port 8561 (failed to connect to omr.ondemand.example)" & Environment.NewLine & "- Port 443 (failed to connect to mid.ondemand.example)", summary)
        Assert.Contains("None of the ports passed the port connection test.", summary)
        Assert.Contains("- dns.example (eth0)", summary)
    End Sub

    <Fact>
    Public Sub SummaryCongratulatesWhenNoPortIsBlocked()
        ResetLogging()
        ' One success and no blockages give the congratulations text and leave out the no-pass
        ' sentence.
        logging.successes.AddRange({"ws01.ondemand.example", "8591"})
        logging.serverDNS.AddRange({"eth0", "dns.example"})
        logging.compileResolutionSummary()
        Dim summary As String = logging.resolutionSummary
        Assert.StartsWith("Congratulations!", summary)
        Assert.Contains("- Port 8591 (successfully connected to ws01.ondemand.example)", summary)
        Assert.DoesNotContain("None of the ports passed", summary)
    End Sub
End Class
