''' <summary>
''' Supplies a fixed flat string array of host and port pairs, with the host first and its port
''' next.
''' </summary>
Public Class serverInformation
    Public Shared Function getConnectionInfo()
        Return New String() _
        {"omr.ondemand.example", "8561", _
        "mid.ondemand.example", "80", _
        "mid.ondemand.example", "443", _
        "ws01.ondemand.example", "8591"}
    End Function
End Class
