''' <summary>
''' Keeps shared report state and turns it into report text. addtolog appends timestamped lines to
''' SoftwareLog. Callers fill blockages, successes and serverDNS with flat pairs.
''' compileResolutionSummary then rebuilds resolutionSummary from scratch as an explanation plus the
''' pair lists, and appends only the lists to results. Everything is public module state, so any
''' caller may change it between calls.
''' </summary>
Module logging
    Public softwareTitle As String = "GARRETRA OnDemand Port Checker"
    Public SoftwareVersion As String = "Release 2.0.0"
    ''' <summary>
    ''' The start time and zone name are captured once here, when the field initializes; later
    ''' entries get their own times from addtolog.
    ''' </summary>
    Public SoftwareLog As String = softwareTitle & " - " & SoftwareVersion & Environment.NewLine & "Intitiated at " & Date.Now & Environment.NewLine & "All time shown in local time zone: " & TimeZone.CurrentTimeZone.StandardName
    Public resolutionSummary As String
    ''' <summary>
    ''' Never cleared in this module, so each compileResolutionSummary call appends another copy of
    ''' the lists.
    ''' </summary>
    Public results As String
    ''' <summary>
    ''' Flat pairs with the server name at an even index and the port at the next; an odd count
    ''' makes the compile loops read past the end.
    ''' </summary>
    Public blockages As New List(Of String)
    Public successes As New List(Of String)
    Public serverDNS As New List(Of String)

    Public Sub addtolog(ByVal txttoadd As String)
        SoftwareLog = SoftwareLog & Environment.NewLine & Date.Now & ": " & txttoadd
    End Sub

    Public Sub addToResolutionSummary(ByVal txttoadd As String)
        ' Anything added here before compileResolutionSummary is lost, because that method
        ' reassigns resolutionSummary instead of appending.
        resolutionSummary = resolutionSummary & Environment.NewLine & txttoadd
    End Sub
    Public Sub compileResolutionSummary()
        ' Starts at 0 and is reused as the pair index for all three lists.
        Dim i As Integer
        'Firstly, do we have any blockages?
        If blockages.Count > 0 Then
            'We have a list of detected failures here.
            'Lets identify the ports that must be unblocked!
            resolutionSummary = "The GARRETRA OnDemand Port Checker has detected a problem with your connection." & Environment.NewLine & Environment.NewLine & "The GARRETRA OnDemand Port Checker has completed evaulating your connection. As some tests came back with as a failure, you will need to get these port blockages resolved before you will be able to access the GARRETRA Analytics U servers. You might need to seek assistance from your IT department or your Internet Service Provider for instructions on how to unblock these ports. Below is a list of ports that were tested and which ports must be unblocked before continuing."
            resolutionSummary = resolutionSummary & Environment.NewLine & Environment.NewLine

            resolutionSummary = resolutionSummary & "The following ports failed the port test and must be unblocked." & Environment.NewLine
            results = results & "The following ports failed the port test and must be unblocked." & Environment.NewLine
            'Then iterate through the blockages.
            ' blockages variable always iterate items in pairs
            ' - i is the name of the server we tried to connect to
            ' - i+1 is the port
            Do
                ' Example: blockages {"mid.ondemand.example", "443"} gives "- Port 443 (failed to
                ' connect to mid.ondemand.example)"; i becomes 2 and the loop ends since 2 < 2 is
                ' false.
                resolutionSummary = resolutionSummary & "- Port " & blockages.Item(i + 1) & " (failed to connect to " & blockages.Item(i) & ")" & Environment.NewLine
                results = results & "- Port " & blockages.Item(i + 1) & " (failed to connect to " & blockages.Item(i) & ")" & Environment.NewLine
                i = i + 2
            Loop While i < blockages.Count
        Else
            resolutionSummary = "Congratulations! The GARRETRA OnDemand Port Checker did not detect any blockages in your connection." & Environment.NewLine & Environment.NewLine & "All tests performed on your machine have been successful. While open ports are one of the most common causes of connection failures, this does not guarantee that other issues may be present on your system. If you are still having issues connecting to the GARRETRA Analytics U servers, you are encouraged to contact GARRETRA Technical Support for further investigation. Below is a summary of the ports that were tested." & Environment.NewLine
        End If


        ' The reset is required because after the blockage loop i equals blockages.Count, which
        ' would skip success pairs.
        i = 0
        resolutionSummary = resolutionSummary & Environment.NewLine
        results = results & Environment.NewLine
        If successes.Count = 0 Then
            resolutionSummary = resolutionSummary & "None of the ports passed the port connection test." & Environment.NewLine
            results = results & "None of the ports passed the port connection test." & Environment.NewLine
        Else
            resolutionSummary = resolutionSummary & "The following ports tested as successful. No further action is required for these ports." & Environment.NewLine
            results = results & "The following ports tested as successful. No further action is required for these ports." & Environment.NewLine
        End If
        ' Tested before the first pass, so an empty successes list writes only the header line.
        Do While i < successes.Count
            resolutionSummary = resolutionSummary & "- Port " & successes.Item(i + 1) & " (successfully connected to " & successes.Item(i) & ")" & Environment.NewLine
            results = results & "- Port " & successes.Item(i + 1) & " (successfully connected to " & successes.Item(i) & ")" & Environment.NewLine
            i = i + 2
        Loop

        i = 0
        resolutionSummary = resolutionSummary & Environment.NewLine
        results = results & Environment.NewLine
        resolutionSummary = resolutionSummary & "The following DNS servers were found for your connections." & Environment.NewLine
        results = results & "The following DNS servers were found for your connections." & Environment.NewLine
        ' Tested only after the first pass and not guarded by a count check, so an empty serverDNS
        ' throws ArgumentOutOfRangeException on Item(1).
        Do
            ' The second item of each pair is printed first, with the first item in parentheses.
            resolutionSummary = resolutionSummary & "- " & serverDNS.Item(i + 1) & " (" & serverDNS.Item(i) & ")" & Environment.NewLine
            results = results & "- " & serverDNS.Item(i + 1) & " (" & serverDNS.Item(i) & ")" & Environment.NewLine
            i = i + 2
        Loop While i < serverDNS.Count
    End Sub
End Module
