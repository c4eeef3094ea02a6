Imports System.Configuration.Install
Imports Microsoft.Win32

<TestClass()>
Public Class AccountTests

    <TestMethod()>
    Public Sub BalanceShowsCreditsExpiryAndPurchaseHistory()
        ' The 25 credits given here must match both the balance text and the single purchase row
        ' checked below.
        NewAccount(25)
        Ui.Run(Sub()
                   Dim main As SelvaLia.FrmSelvaLia = App.FrmSelvaLia
                   main.Show()
                   ' The handler is set up before the toolbar click below that opens the balance
                   ' form, and it closes the form with OK so the run can finish.
                   Expect(Of SelvaLia.frmBalance)(Sub(f)
                                                      StringAssert.Contains(f.lblBalance.Text, "Balance Credits In Your Account are 25")
                                                      ' The expiry is expected one year from today in
                                                      ' yyyy-MM-dd form, so the assertion holds whichever
                                                      ' day the test runs.
                                                      StringAssert.Contains(f.lblBalance.Text, "Credits Are Valid Till " & Date.Today.AddYears(1).ToString("yyyy-MM-dd"))
                                                      ' Exactly one history row is expected; cells 1 and 2
                                                      ' hold its description and the credit count as text.
                                                      Assert.AreEqual(1, f.dgvPurchaseHistory.Rows.Count)
                                                      Assert.AreEqual("Credits purchased", f.dgvPurchaseHistory.Rows(0).Cells(1).Value)
                                                      Assert.AreEqual("25", f.dgvPurchaseHistory.Rows(0).Cells(2).Value)
                                                      f.btnOk.PerformClick()
                                                  End Sub)
                   main.tlbBalance.PerformClick()
               End Sub)
        ' No alert may have been raised along the way.
        Assert.AreEqual(0, Alerts.Count)
    End Sub

    ''' <summary>
    ''' Fills the three password fields, calls Alert as every action here that ends in a message box
    ''' does, and presses Change; the form stays open between calls, so several attempts run on one
    ''' instance.
    ''' </summary>
    Private Shared Sub Change(ByVal f As SelvaLia.frmChangePassword, ByVal current As String, ByVal newPassword As String, ByVal confirm As String)
        f.txtCurrPasswd.Text = current
        f.txtpasswd.Text = newPassword
        f.txtcnfPasswd.Text = confirm
        Alert()
        f.btnChange.PerformClick()
    End Sub

    <TestMethod()>
    Public Sub EditPasswordChangesItForTheNextLoginAndRefusesMistakes()
        Dim user As String = NewAccount()
        Ui.Run(Sub()
                   App.FrmSelvaLia.Show()
                   Expect(Of SelvaLia.frmChangePassword)(Sub(f)
                                                             ' Three attempts in order: new and confirm differ,
                                                             ' the current password is wrong, then both new
                                                             ' fields are padded with spaces; each gives one of
                                                             ' the three alerts checked after the run.
                                                             Change(f, "pw" & user, "new1", "new2")
                                                             Change(f, "wrong", "new1", "new1")
                                                             Change(f, "pw" & user, " new1 ", " new1 ")
                                                         End Sub)
                   App.FrmSelvaLia.tlbChangePassword.PerformClick()
               End Sub)
        CollectionAssert.AreEqual(New String() {"Your New Passwords Did Not Match.", "Please Check Your Current Password", "Password Changed Successfully"}, Alerts.ToArray)
        ' The padded entry is stored trimmed, as new1.
        Assert.AreEqual("new1", gstrSelvaLiaUserPasswd)
        Dim login As String = "loginV2.asp"
        ' Direct posts to the login page: the old password now gets code 3 and the new one code 0.
        Assert.AreEqual("<SelvaLia><Login>3</Login></SelvaLia>", New SelvaLia.ClsPostInfo(gstrServerIp, gstrServerPort).PostInfo(login, "UserName=" & user & "&password=pw" & user))
        Assert.AreEqual("<SelvaLia><Login>0</Login></SelvaLia>", New SelvaLia.ClsPostInfo(gstrServerIp, gstrServerPort).PostInfo(login, "UserName=" & user & "&password=new1"))
    End Sub

    <TestMethod()>
    Public Sub BuyCreditsOpensTheBuyPageInTheRegisteredBrowser()
        NewAccount()
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath, Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(folder)
        Dim browser As String = IO.Path.Combine(folder, "browser")
        Dim opened As String = IO.Path.Combine(folder, "opened.txt")
        ' A shell script takes the browser's place: it writes its first argument, the URL it
        ' receives, into opened.txt, and chmod then makes it executable.
        IO.File.WriteAllText(browser, "#!/bin/sh" & vbLf & "echo ""$1"" > """ & opened & """" & vbLf)
        Process.Start("chmod", "+x """ & browser & """").WaitForExit()
        ' The default value of the htmlfile open command is pointed at the script with %1 for the
        ' URL; the old value is kept in previous for the Finally block.
        Dim command As RegistryKey = Registry.ClassesRoot.CreateSubKey("htmlfile\shell\open\command")
        Dim previous As Object = command.GetValue(Nothing)
        command.SetValue(Nothing, """" & browser & """ %1")
        Try
            Ui.Run(Sub()
                       App.FrmSelvaLia.Show()
                       App.FrmSelvaLia.tlblBuyCredits.PerformClick()
                       ' The script runs in its own process, so the run waits until the file
                       ' exists and is not empty before the URL is read.
                       Pump(Function() IO.File.Exists(opened) AndAlso IO.File.ReadAllText(opened).Length > 0)
                   End Sub)
            Assert.AreEqual("http://www.buy-credits.example/BuySMSMsgs.asp", IO.File.ReadAllText(opened).Trim)
        Finally
            ' Restores the registry even when an assertion fails: an absent value is deleted again
            ' without error if already gone, otherwise the saved one is written back; the
            ' temporary folder is removed with its contents.
            If previous Is Nothing Then command.DeleteValue("", False) Else command.SetValue(Nothing, previous)
            command.Close()
            IO.Directory.Delete(folder, True)
        End Try
    End Sub

    <TestMethod()>
    Public Sub UninstallClearsTheSavedLogin()
        ' Every login-related setting gets a value so the test can tell which ones uninstall
        ' clears.
        Dim settings As New SelvaLia.My.MySettings
        settings.InstallId = "install"
        settings.AuthID = "auth"
        settings.SMSCUserName = "someone"
        settings.SMSCPassword = "secret"
        settings.SenderName = "Sender"
        settings.Save()
        ' Install, Commit and Uninstall share one state Hashtable and run in the order a real
        ' install and removal would.
        Dim installer As New SelvaLia.SelvaLiaInstaller With {.Context = New InstallContext}
        Dim state As New Hashtable
        installer.Install(state)
        installer.Commit(state)
        installer.Uninstall(state)
        ' A fresh settings object reads the stored values again; joining the four with & gives an
        ' empty string only if each is empty or Nothing, while the sender name must survive.
        settings = New SelvaLia.My.MySettings
        Assert.AreEqual("", settings.InstallId & settings.AuthID & settings.SMSCUserName & settings.SMSCPassword)
        Assert.AreEqual("Sender", settings.SenderName)
        ' Clears the sender name so it does not carry into later tests.
        settings.SenderName = ""
        settings.Save()
    End Sub
End Class
