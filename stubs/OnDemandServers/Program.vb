' Stand-in for the OnDemand servers, which can't be had here. It listens on 127.0.0.1 on each
' port named on its command line, accepts every TCP connection and closes it, until stopped.
Module Program
    Sub Main(ByVal args As String())
        For Each port As String In args
            Dim listener As New System.Net.Sockets.TcpListener(System.Net.IPAddress.Loopback, CInt(port))
            listener.Start()
            Console.WriteLine("Listening on 127.0.0.1:" & port)
            Task.Run(Sub()
                         Do
                             listener.AcceptTcpClient().Close()
                         Loop
                     End Sub)
        Next
        System.Threading.Thread.Sleep(System.Threading.Timeout.Infinite)
    End Sub
End Module
