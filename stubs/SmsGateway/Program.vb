' Stand-in for the SMS gateway at www.selvalia.com/SMS_Desktop/ used for running and testing the client on this machine.
Module Program

    ' Usage: SmsGateway.exe PORT USER PASSWORD
    Sub Main(ByVal args As String())
        Dim objGateway As New Gateway(CInt(args(0)))
        objGateway.AddAccount(args(1), args(2))
        objGateway.Start()
        Console.WriteLine("SMS gateway stand-in listening on http://127.0.0.1:" & args(0) & "/SMS_Desktop/")
        Thread.Sleep(Timeout.Infinite)
    End Sub

End Module
