Imports System.Net.NetworkInformation
Imports System.Net.Sockets

Public Class testPorts
    Public connectionsList As String()
    Public testComplete As Boolean
    Public running As Boolean
    ''' <summary>
    ''' End stops the whole process at once, without form closing events.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        End
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        connectionResult.Show()
        Close()
    End Sub

    ' This timer is crucial.  It verifies that the backgroundWorker has completed before advancing to the next form.
    Private Sub timerKickoff_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerKickoff.Tick
        ' The timer ticks every 3 seconds: the first tick starts the worker, later ticks wait
        ' until it has finished and then open the results screen.
        If Not running And Not testComplete Then
            connectionsList = serverInformation.getConnectionInfo()
            pbProgress.Maximum = connectionsList.Length
            runTests.RunWorkerAsync()
        ElseIf testComplete And Not running Then
            connectionResult.Show()
            Close()
        End If

    End Sub


    ' ==========================================MAIN SUBROUTINE===========================================
    Private Sub runTests_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles runTests.DoWork
        running = True

        ' Iteratively go through each element in an array containing address/port pairs.
        Dim i As Integer = 0
        ' The body runs before the test, so an empty list fails on the first element; at least one
        ' pair is required.
        Do

            ' Set the variable data for the function:
            Dim testAddress As String = connectionsList(i)
            i += 1
            ' connectionsList is a flat array of address, port, address, port; this element is the
            ' port string, converted to Integer on assignment. An odd-length list would index past
            ' the end here.
            Dim port As Integer = connectionsList(i)
            ' i now counts elements consumed, so progress is i / Length * 100: after the first of
            ' three pairs, 2 / 6 * 100 = 33.
            i += 1

            ' Execute the test
            testPort(testAddress, port)

            ' Report that progress has been made to the worker:
            runTests.ReportProgress((i / connectionsList.Length) * 100)

        Loop While i < connectionsList.Length

        getDNS()

        ' testComplete is set before running is cleared, so a timer tick never sees both false and
        ' starts the tests again.
        testComplete = True
        running = False
    End Sub

    Private Sub runTests_ProgressChanged(sender As System.Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles runTests.ProgressChanged
    End Sub

    Private Sub runTests_RunWorkerCompleted(sender As System.Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles runTests.RunWorkerCompleted
        testComplete = True
    End Sub

    'This routine tests a single port for connectivity in a simple fashion.
    Function testPort(ByVal serverAddress As String, ByVal port As Integer) As Boolean
        Dim canConnect As Boolean = False
        logging.addtolog("Starting test of port " & port.ToString & " on " + serverAddress + ".")
        Dim connection As TcpClient
        Try
            connection = New TcpClient(serverAddress, port)
            If connection.Connected Then
                canConnect = True
                connection.Close()
                logging.addtolog("Port " & port.ToString & " successfully connected to " + serverAddress + ".")
            Else
                canConnect = False
                connection.Close()
                logging.addtolog("Port " & port.ToString & " FAILED to connect to " + serverAddress + ".")
            End If
        Catch ex As Exception
            canConnect = False
            logging.addtolog("Port " & port.ToString & " FAILED to connect to " + serverAddress + ".")
            logging.addtolog("Exception generated below:")
            logging.addtolog(ex.ToString)
        End Try
        If canConnect Then
            ' Results are stored as consecutive address, port entries, matching the input pairing.
            logging.successes.Add(serverAddress)
            logging.successes.Add(port)
        Else
            logging.blockages.Add(serverAddress)
            logging.blockages.Add(port)
        End If
        Return canConnect
    End Function

    ' Subroutine to verify what DNS servers are available to the computing environment.

    ' This routine will simply use system API calls to get the names of DNS servers.
    Sub getDNS()

        ' Get an array of the network interfaces on this computer:
        Dim nics() As NetworkInterface = System.Net.NetworkInformation.NetworkInterface.GetAllNetworkInterfaces()

        Dim nic As NetworkInterface
        Dim ipip As IPInterfaceProperties
        Dim IPs As IPAddressCollection
        Dim IPa As System.Net.IPAddress

        ' For each interface, enumerate the DNS server addresses it uses (may be more than 1).
        For Each nic In nics
            ipip = nic.GetIPProperties
            IPs = ipip.DnsAddresses
            If IPs.Count > 0 Then
                ' Print the name of the interface:
                Console.WriteLine(nic.Description)
                ' Now record the DNS server addresses for that interface.
                For Each IPa In IPs
                    ' One description/address pair per DNS server, so a description repeats for
                    ' each of its servers.
                    logging.serverDNS.Add(nic.Description)
                    logging.serverDNS.Add(IPa.ToString)

                Next
            End If

        Next

    End Sub

    Private Sub testPorts_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        connectionsList = serverInformation.getConnectionInfo()
    End Sub
End Class
