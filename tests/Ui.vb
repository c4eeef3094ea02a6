Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

''' <summary>
''' Runs the tests' screens on one STA thread and answers
''' the modal screens it opens from a queue of expected steps, in order.
''' </summary>
Friend Module Ui

    Private ReadOnly steps As New Queue(Of KeyValuePair(Of Type, Action(Of Form)))
    Public ReadOnly Alerts As New List(Of String)
    Private failure As Exception
    Private waitingSince As Date = Date.MaxValue
    Private gateway As SmsGateway.Gateway
    Private busy As Boolean

    ''' <summary>The default form instances of the program, as its own code reaches them.</summary>
    Public Function App() As Global.SelvaLia.My.MyProject.MyForms
        Return Global.SelvaLia.My.MyProject.Forms
    End Function

    ''' <summary>One gateway stand-in for the whole run, and a fresh account with its password.</summary>
    Public Function NewAccount(Optional ByVal credits As Integer = 0) As String
        If gateway Is Nothing Then
            Dim probe As New TcpListener(IPAddress.Loopback, 0)
            probe.Start()
            Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
            probe.Stop()
            gateway = New SmsGateway.Gateway(port)
            gateway.Start()
            gstrServerIp = "127.0.0.1"
            gstrServerPort = port.ToString
        End If
        Dim user As String = "user" & Guid.NewGuid.ToString("N").Substring(0, 8)
        gateway.AddAccount(user, "pw" & user)
        If credits > 0 Then gateway.AddCredits(user, credits, Date.Today.AddYears(1))
        SetUserNamePassword(user, "pw" & user)
        Return user
    End Function

    ''' <summary>The main window, once its first history load has ended.</summary>
    Public Function OpenMain() As SelvaLia.FrmSelvaLia
        Dim main As SelvaLia.FrmSelvaLia = App.FrmSelvaLia
        main.Show()
        Pump(Function() Not main.BackgroundWorker1.IsBusy AndAlso Not main.pbSentSMS.Visible)
        Return main
    End Function

    Public Function Gw() As SmsGateway.Gateway
        Return gateway
    End Function

    ''' <summary>
    ''' Runs a test body on the one UI thread of the run: Mono's Windows Forms posts background
    ''' work back to the first thread that made a form, so every screen lives on that thread.
    ''' </summary>
    Public Sub Run(ByVal body As Action)
        steps.Clear()
        Alerts.Clear()
        failure = Nothing
        busy = False
        If uiThread Is Nothing Then
            uiThread = New Thread(AddressOf UiLoop)
            uiThread.IsBackground = True
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.Start()
        End If
        Dim done As New ManualResetEvent(False)
        work.Add(Sub()
                     Try
                         For i As Integer = 1 To 10
                             Application.DoEvents()
                             Thread.Sleep(10)
                         Next
                         body()
                     Catch ex As Exception
                         If failure Is Nothing Then failure = ex
                     End Try
                     For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                         f.Dispose()
                     Next
                     ' The phone book files of the test's account are written beside the program.
                     For Each file As String In IO.Directory.GetFiles(Application.StartupPath, gstrSelvaLiaUserName & "SelvaLia*")
                         IO.File.Delete(file)
                     Next
                     done.Set()
                 End Sub)
        If Not done.WaitOne(120000) Then failure = New TimeoutException("the screen did not finish")
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
        If steps.Count > 0 Then Assert.Fail("never opened: " & steps.Peek.Key.Name & "; alerts: " & String.Join(" | ", Alerts))
    End Sub

    Private uiThread As Thread
    Private ReadOnly work As New System.Collections.Concurrent.BlockingCollection(Of Action)

    Private Sub UiLoop()
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, AddressOf Tick
        timer.Start()
        While True
            Dim item As Action = Nothing
            If work.TryTake(item, 20) Then item() Else Application.DoEvents()
        End While
    End Sub

    ''' <summary>Queues what to do when a modal screen of type T opens next.</summary>
    Public Sub Expect(Of T As Form)(ByVal act As Action(Of T))
        steps.Enqueue(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) act(DirectCast(f, T))))
    End Sub

    ''' <summary>Queues an answer to the next alert: its text is kept in Alerts.</summary>
    Public Sub Alert(Optional ByVal answerNo As Boolean = False)
        Expect(Of SelvaLia.frmValreRiaAlert)(Sub(f)
                                                 Alerts.Add(f.rchAlert.Text)
                                                 If answerNo Then f.btnCancel.PerformClick() Else f.btnOk.PerformClick()
                                             End Sub)
    End Sub

    ''' <summary>Lets the thread's messages run until the condition holds.</summary>
    Public Sub Pump(ByVal condition As Func(Of Boolean))
        Dim limit As Date = Now.AddSeconds(30)
        While Not condition() AndAlso Now < limit
            Application.DoEvents()
            Thread.Sleep(20)
        End While
        Application.DoEvents()
        If Not condition() Then Throw New TimeoutException("condition not met")
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        If busy Then Return
        Dim top As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(f) f.Visible AndAlso f.Modal)
        If top Is Nothing Then
            waitingSince = Date.MaxValue
            Return
        End If
        If steps.Count > 0 AndAlso steps.Peek.Key.IsInstanceOfType(top) Then
            waitingSince = Date.MaxValue
            Dim s As KeyValuePair(Of Type, Action(Of Form)) = steps.Dequeue
            ' Mono does not fire a timer again while its Tick runs, so the step runs from the
            ' screen's own message loop, where the dialogs it opens are answered in turn.
            busy = True
            top.BeginInvoke(New MethodInvoker(Sub()
                                                  busy = False
                                                  Try
                                                      s.Value.Invoke(top)
                                                  Catch ex As Exception
                                                      If failure Is Nothing Then failure = ex
                                                      top.Close()
                                                  End Try
                                              End Sub))
        ElseIf waitingSince = Date.MaxValue Then
            waitingSince = Now
        ElseIf Now > waitingSince.AddSeconds(10) Then
            ' An unexpected screen is closed so that the test ends with its name instead of hanging.
            waitingSince = Date.MaxValue
            If failure Is Nothing Then failure = New Exception("unexpected screen " & top.GetType.Name & " (waiting for " & If(steps.Count > 0, steps.Peek.Key.Name, "nothing") & ")" & " " & top.Text & " " & TextOf(top) & "; alerts: " & String.Join(" | ", Alerts))
            top.Close()
        End If
    End Sub

    Private Function TextOf(ByVal f As Form) As String
        Dim alert = TryCast(f, SelvaLia.frmValreRiaAlert)
        If alert IsNot Nothing Then Return alert.rchAlert.Text
        Return ""
    End Function
End Module
