''' <summary>
''' Covers login, proxy setup, sender name, the about box and dragging the Excel compose window.
''' Login tests run a real message loop whose main form is the login window, driven by timers inside
''' LoginAndLeave, and reach the local gateway through a proxy saved by RunThroughProxy. Other tests
''' use OpenMain and Expect the way the compose tests do. Settings written to disk are blanked again
''' with SaveSettings in Finally blocks, so one test's proxy or sender data cannot leak into the
''' next.
''' </summary>
<TestClass()>
Public Class LoginAndSettingsTests

    ''' <summary>
    ''' Stores proxy host and port, blanks the SMSC credentials and sender fields, then saves, so
    ''' the next reader of the settings sees exactly these values.
    ''' </summary>
    Private Shared Sub SaveSettings(ByVal proxyName As String, ByVal proxyPort As String)
        Dim settings As New SelvaLia.My.MySettings
        settings.ProxyName = proxyName
        settings.ProxyPort = proxyPort
        settings.SMSCUserName = ""
        settings.SMSCPassword = ""
        settings.SenderName = ""
        settings.SenderNum = ""
        settings.Save()
    End Sub

    ''' <summary>
    ''' The login points the program at the real site, so the gateway is reached through the proxy
    ''' setting, and the program is pointed back at the gateway afterwards.
    ''' </summary>
    Private Shared Sub RunThroughProxy(ByVal body As Action)
        Dim ip As String = gstrServerIp
        Dim port As String = gstrServerPort
        SaveSettings("127.0.0.1", port)
        Try
            Ui.Run(body)
        Finally
            ' Runs even when body fails, so the saved proxy is cleared and the server address
            ' restored for later tests.
            SaveSettings("", "")
            gstrServerIp = ip
            gstrServerPort = port
        End Try
    End Sub

    Private Shared Sub Mouse(ByVal f As Form, ByVal name As String)
        ' Left button, one click, at 10,10 inside the form; the drag test uses this point as its
        ' grab offset.
        Dim args As New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0)
        ' OnMouseDown, OnMouseMove and OnMouseUp are protected on Control, so they are reached by
        ' reflection with NonPublic and Instance flags and run on the form as real mouse input
        ' would.
        GetType(Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, New Object() {args})
    End Sub

    ''' <summary>
    ''' Logs in as the program does, with the login as the main form of the thread's loop, and hands
    ''' the main window to leave once it has loaded. True when the loop ended; a watchdog ends a
    ''' loop that is still running after 15 s.
    ''' </summary>
    Private Shared Function LoginAndLeave(ByVal user As String, ByVal leave As Action(Of SelvaLia.FrmSelvaLia)) As Boolean
        Dim login As SelvaLia.frmLogin = App.frmLogin
        login.txtUserName.Text = user
        login.txtPassword.Text = "pw" & user
        login.chkRemember.Checked = True
        ' Application.Run returns when this context's main form closes or ExitThread is called.
        Dim context As New ApplicationContext(login)
        Dim stuck As Boolean = False
        ' 15000 ms gives the 15 s limit; on expiry the tick records the hang, detaches the main
        ' form and ends the loop, so the test fails instead of blocking.
        Dim watchdog As New System.Windows.Forms.Timer With {.Interval = 15000}
        AddHandler watchdog.Tick, Sub()
                                      stuck = True
                                      context.MainForm = Nothing
                                      context.ExitThread()
                                  End Sub
        Dim poll As New System.Windows.Forms.Timer With {.Interval = 100}
        ' Every 100 ms it looks for an open main window and waits until its background worker is
        ' idle and pbSentSMS is hidden, so the window has finished loading before leave runs.
        AddHandler poll.Tick, Sub()
                                  Dim main As SelvaLia.FrmSelvaLia = Application.OpenForms.OfType(Of SelvaLia.FrmSelvaLia).FirstOrDefault
                                  If main IsNot Nothing AndAlso Not main.BackgroundWorker1.IsBusy AndAlso Not main.pbSentSMS.Visible Then
                                      poll.Stop()
                                      ' Polling stops first so leave runs only once; BeginInvoke
                                      ' defers it until the timer tick has returned.
                                      main.BeginInvoke(New MethodInvoker(Sub() leave(main)))
                                  End If
                              End Sub
        ' The click is posted after Shown, so it happens inside the running loop with the form
        ' visible.
        AddHandler login.Shown, Sub() login.BeginInvoke(New MethodInvoker(Sub() login.btnLogin.PerformClick()))
        watchdog.Start()
        poll.Start()
        ' Blocks until the loop ends; both timers are disposed afterwards either way.
        Application.Run(context)
        watchdog.Dispose()
        poll.Dispose()
        ' False only when the watchdog had to end the loop.
        Return Not stuck
    End Function

    <TestMethod()>
    Public Sub GoodLoginOpensTheMainWindowAndRemembersThePassword()
        Dim user As String = NewAccount()
        SetUserNamePassword("", "")
        RunThroughProxy(Sub()
                            Dim login As SelvaLia.frmLogin = App.frmLogin
                            Assert.IsTrue(LoginAndLeave(user, Sub(main) main.Close()))
                            ' After the loop the first login window must be disposed and the
                            ' global user name and password set from it.
                            Assert.IsTrue(login.IsDisposed)
                            Assert.AreEqual(user, gstrSelvaLiaUserName)
                            Assert.AreEqual("pw" & user, gstrSelvaLiaUserPasswd)
                            ' A new login window must come up already filled with the remembered
                            ' user, password and check box.
                            Dim again As SelvaLia.frmLogin = App.frmLogin
                            again.Show()
                            Assert.AreEqual(user, again.txtUserName.Text)
                            Assert.AreEqual("pw" & user, again.txtPassword.Text)
                            Assert.IsTrue(again.chkRemember.Checked)
                        End Sub)
    End Sub

    <TestMethod()>
    Public Sub ExitInTheMainWindowEndsTheProgramLoop()
        Dim user As String = NewAccount()
        ' Exit must end the loop itself; a hang would trip the 15 s watchdog and fail the
        ' assertion.
        RunThroughProxy(Sub() Assert.IsTrue(LoginAndLeave(user, Sub(main) main.tlbExit.PerformClick())))
    End Sub

    <TestMethod()>
    Public Sub LoginRefusesAnEmptyUserNameAndAWrongPassword()
        Dim user As String = NewAccount()
        RunThroughProxy(Sub()
                            Dim login As SelvaLia.frmLogin = App.frmLogin
                            login.Show()
                            ' A blank user name is refused before any request reaches the gateway,
                            ' as the unchanged request count shows.
                            login.txtUserName.Text = "  "
                            login.txtPassword.Text = "pw" & user
                            Dim before As Integer = Gw.RequestCount
                            Alert()
                            login.btnLogin.PerformClick()
                            Assert.AreEqual(before, Gw.RequestCount)
                            login.txtUserName.Text = user
                            login.txtPassword.Text = "wrong"
                            Alert()
                            ' Wrong password: the login window stays and no main window opens.
                            login.btnLogin.PerformClick()
                            Assert.IsTrue(login.Visible)
                            Assert.IsFalse(Application.OpenForms.OfType(Of SelvaLia.FrmSelvaLia).Any)
                        End Sub)
        CollectionAssert.AreEqual(New String() {"Please Enter User Name", "Invalid Password"}, Alerts.ToArray)
    End Sub

    <TestMethod()>
    Public Sub ProxySetupSendsPostsThroughTheSavedProxy()
        Dim user As String = NewAccount()
        Dim port As String = gstrServerPort
        Try
            Ui.Run(Sub()
                       Dim main As SelvaLia.FrmSelvaLia = OpenMain()
                       Expect(Of SelvaLia.FrmProxySettings)(Sub(f)
                                                                f.txtProxyName.Text = "127.0.0.1"
                                                                ' The proxy is the gateway's own address and port.
                                                                f.txtProxyPort.Text = port
                                                                Alert()
                                                                f.btnSave.PerformClick()
                                                            End Sub)
                       main.ProxySetupToolStripMenuItem.PerformClick()
                   End Sub)
            Assert.AreEqual("Proxy Settings Saved Successfully", Alerts(0))
            Dim before As Integer = Gw.RequestCount
            Assert.AreEqual("<SelvaLia><Login>0</Login></SelvaLia>",
                            New SelvaLia.ClsPostInfo("www.selvalia.com", "80").PostInfo("loginV2.asp", "UserName=" & user & "&password=pw" & user))
            Assert.IsTrue(Gw.RequestCount > before)
        Finally
            ' Clears the proxy even on failure so later posts go direct.
            SaveSettings("", "")
        End Try
    End Sub

    <TestMethod()>
    Public Sub SenderNameRefusesAnEmptyNameAndKeepsASavedOne()
        NewAccount()
        Try
            Ui.Run(Sub()
                       Dim main As SelvaLia.FrmSelvaLia = OpenMain()
                       Expect(Of SelvaLia.frmsenderid)(Sub(f)
                                                           ' A single space counts as empty and is refused; the
                                                           ' same form then saves MyShop together with the
                                                           ' txtcdmanum value.
                                                           f.txtGSMsndname.Text = " "
                                                           f.txtcdmanum.Text = "9811111111"
                                                           Alert()
                                                           f.Butsave.PerformClick()
                                                           f.txtGSMsndname.Text = "MyShop"
                                                           Alert()
                                                           f.Butsave.PerformClick()
                                                       End Sub)
                       main.SenderNameToolStripMenuItem.PerformClick()
                       ' Reopening must show both saved values; Cancel closes without changing
                       ' them.
                       Expect(Of SelvaLia.frmsenderid)(Sub(f)
                                                           Assert.AreEqual("MyShop", f.txtGSMsndname.Text)
                                                           Assert.AreEqual("9811111111", f.txtcdmanum.Text)
                                                           f.ButCancel.PerformClick()
                                                       End Sub)
                       main.SenderNameToolStripMenuItem.PerformClick()
                   End Sub)
        Finally
            ' Blanks the saved sender fields again.
            SaveSettings("", "")
        End Try
        CollectionAssert.AreEqual(New String() {"Sender Name Cannot Be Empty", "Successfully Saved Sender Settings"}, Alerts.ToArray)
    End Sub

    <TestMethod()>
    Public Sub ContactUsShowsTheTitleAndVersion()
        NewAccount()
        Ui.Run(Sub()
                   Dim main As SelvaLia.FrmSelvaLia = OpenMain()
                   Expect(Of SelvaLia.frmAboutValreRia)(Sub(f)
                                                            Assert.AreEqual("SelvaLia", f.lblTitle.Text)
                                                            ' The version label is Version followed by the
                                                            ' version of the assembly that holds the about form.
                                                            Assert.AreEqual("Version " & GetType(SelvaLia.frmAboutValreRia).Assembly.GetName.Version.ToString, f.lblVersion.Text)
                                                            f.btnOk.PerformClick()
                                                        End Sub)
                   main.ContactUsToolStripMenuItem1.PerformClick()
               End Sub)
    End Sub

    <TestMethod()>
    Public Sub DraggingComposeExcelMovesItUntilTheButtonIsReleased()
        NewAccount()
        Ui.Run(Sub()
                   Dim sheet As New DataTable
                   sheet.Columns.Add("A")
                   sheet.Columns.Add("B")
                   ' The sheet grid is given two columns before the compose form is created.
                   App.frmSendFromExcel.DataGridView1.DataSource = sheet
                   Dim f As SelvaLia.frmComposeExcel = App.frmComposeExcel
                   f.Show()
                   ' A press at 10,10 inside the form starts the drag.
                   Mouse(f, "OnMouseDown")
                   Cursor.Position = New Point(300, 200)
                   ' The run waits until the new cursor position is reported before sending the
                   ' move.
                   Pump(Function() Cursor.Position = New Point(300, 200))
                   Mouse(f, "OnMouseMove")
                   ' The form follows the cursor less the grab offset: 300 minus 10 and 200 minus
                   ' 10 give 290,190.
                   Assert.AreEqual(New Point(290, 190), f.Location)
                   Mouse(f, "OnMouseUp")
                   Cursor.Position = New Point(400, 300)
                   Pump(Function() Cursor.Position = New Point(400, 300))
                   Mouse(f, "OnMouseMove")
                   ' After release, a move to 400,300 must leave the form where it was.
                   Assert.AreEqual(New Point(290, 190), f.Location)
               End Sub)
    End Sub
End Class
