Imports System.Net
Imports System.Net.Sockets

<TestClass()>
Public Class RuleTests

    <TestMethod()>
    Public Sub NumberCheckReportsTheFirstBadEntry()
        ' Returns 0 when every number passes.
        Assert.AreEqual(0, MNOSLENGTH("9811111111,9822222222"))
        ' A result of 1 marks a number shorter than ten digits, as "981111111" has nine.
        Assert.AreEqual(1, MNOSLENGTH("981111111,9822222222"))
        ' The first entry contains a letter, so 2 is returned even though the second entry is also
        ' short. Only the first bad entry is reported.
        Assert.AreEqual(2, MNOSLENGTH("98111x1111,981111111"))
    End Sub

    <TestMethod()>
    Public Sub DistinctNumbersKeepFirstOccurrenceInOrder()
        Dim objgetDistinct As New SelvaLia.getDistinctNos
        ' Later repeats are dropped: "5,3,5" keeps 5, then 3.
        Assert.AreEqual("5,3", objgetDistinct.DistinctNumbersString("5,3,5"))
        ' The trailing comma's empty entry is not kept.
        Assert.AreEqual("1,2", objgetDistinct.DistinctNumbersString("1,2,"))
    End Sub

    <TestMethod()>
    Public Sub PostReportsMissingPageAndMissingServerAsErrors()
        Dim user As String = NewAccount()
        Dim post As New SelvaLia.ClsPostInfo(gstrServerIp, gstrServerPort)
        StringAssert.StartsWith(post.PostInfo("nopage.asp", "a=b"), "<ERROR>")
        ' The same post object with a real page and a valid account gets a normal reply, so the
        ' error above comes from the page name.
        Assert.AreEqual("<SelvaLia><Login>0</Login></SelvaLia>", post.PostInfo("loginV2.asp", "UserName=" & user & "&password=pw" & user))
        ' Port 0 lets the system choose a free port. Once the listener stops, nothing listens
        ' there, so the post cannot connect.
        Dim probe As New TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        StringAssert.StartsWith(New SelvaLia.ClsPostInfo("127.0.0.1", port.ToString).PostInfo("loginV2.asp", "a=b"), "<ERROR>")
    End Sub

    <TestMethod()>
    Public Sub SplashShowsTitleAndVersionOfTheAssembly()
        Ui.Run(Sub()
                   Dim splash As SelvaLia.SpsSelvaLia = App.SpsSelvaLia
                   splash.Show()
                   Assert.AreEqual("SelvaLia", splash.ApplicationTitle.Text)
                   Assert.AreEqual("Version 1.0", splash.Version.Text)
                   StringAssert.Contains(splash.Copyright.Text, "SelvaLia")
               End Sub)
    End Sub
End Class
