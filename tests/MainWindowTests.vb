Imports System.Web

<TestClass()>
Public Class MainWindowTests

    ''' <summary>
    ''' Fills both boxes and queues one OK answer before clicking Send. A send that raises no alert
    ''' leaves that step queued, and Run then fails with "never opened".
    ''' </summary>
    Private Shared Sub Send(ByVal main As SelvaLia.FrmSelvaLia, ByVal numbers As String, ByVal message As String)
        main.txtNumber.Text = numbers
        main.txtMsg.Text = message
        Alert()
        main.cmdMsgSend.PerformClick()
    End Sub

    <TestMethod()>
    Public Sub SendsToTwoNumbersAndReloadsTheHistory()
        ' The account starts with ten credits. Two recipients use two, so the gateway balance ends
        ' at 8.
        Dim user As String = NewAccount(10)
        Ui.Run(Sub()
                   Dim main As SelvaLia.FrmSelvaLia = OpenMain()
                   Send(main, "9811111111,9822222222", "hello there")
                   ' The history reloads after the send, so the pump waits for both rows before
                   ' the grid is read.
                   Pump(Function() main.DataGridView1.Rows.Count = 2)
                   Assert.AreEqual("2 Message(s) Sent Successfully", Alerts(0))
                   ' Column 1 of the history grid holds the message text.
                   Assert.AreEqual("hello there", main.DataGridView1.Rows(1).Cells(1).Value)
               End Sub)
        Assert.AreEqual(2, Gw.SentLog(user).Count)
        Assert.AreEqual(8, Gw.Balance(user))
    End Sub

    <TestMethod()>
    Public Sub IgnoreDuplicatesSendsARepeatedNumberOnce()
        Dim user As String = NewAccount(10)
        Ui.Run(Sub()
                   Dim main As SelvaLia.FrmSelvaLia = OpenMain()
                   ' With this box checked, "9811111111,9811111111" becomes one number. Both the
                   ' alert's count and the rewritten number box show this.
                   main.chk_distinct.Checked = True
                   Send(main, "9811111111,9811111111", "once")
                   Assert.AreEqual("1 Message(s) Sent Successfully", Alerts(0))
                   Assert.AreEqual("9811111111", main.txtNumber.Text)
               End Sub)
        Assert.AreEqual(1, Gw.SentLog(user).Count)
    End Sub

    <TestMethod()>
    Public Sub RefusesBadInputAndReportsGatewayErrors()
        ' With no credits, the first well-formed send reaches the gateway and gets "No Balance".
        ' The expected alerts below follow the same order as the sends.
        Dim user As String = NewAccount(0)
        Ui.Run(Sub()
                   Dim main As SelvaLia.FrmSelvaLia = OpenMain()
                   Send(main, "", "hello")
                   Send(main, "981111111", "hello")
                   Send(main, "98111x1111", "hello")
                   Send(main, "9811111111", "  ")
                   ' 461 characters is one past the 460 limit named in the expected alert.
                   Send(main, "9811111111", New String("a"c, 461))
                   Send(main, "9811111111", "hello")
                   ' Changing the stored password makes the next send fail at the gateway with
                   ' "Invalid Password".
                   SetUserNamePassword(user, "wrong")
                   Send(main, "9811111111", "hello")
               End Sub)
        CollectionAssert.AreEqual(New String() {"Please enter mobile number(s)", "Mobile Number Should Not be less than 10 digits",
                                                "Enter Valid Numeric Mobile Number", "Please enter message",
                                                "SMS Message Contains More Than 460 Characters ", "No Balance", "Invalid Password"}, Alerts.ToArray)
        ' None of the seven refused or failed sends leaves an entry in the gateway log.
        Assert.AreEqual(0, Gw.SentLog(user).Count)
    End Sub

    <TestMethod()>
    Public Sub LongMessageAnsweredNoOrClosedSendsNothing()
        Dim user As String = NewAccount(10)
        Ui.Run(Sub()
                   Dim main As SelvaLia.FrmSelvaLia = OpenMain()
                   main.txtNumber.Text = "9811111111"
                   ' 200 characters is over 160, so clicking Send shows a prompt on the alert
                   ' screen before anything is posted.
                   main.txtMsg.Text = New String("b"c, 200)
                   ' The prompt's close box, then its No.
                   Expect(Of SelvaLia.frmValreRiaAlert)(Sub(f) f.Close())
                   ' This prompt is shut by its close box, so no text is recorded for it and
                   ' nothing is sent.
                   main.cmdMsgSend.PerformClick()
                   ' The second prompt is answered with its Cancel button, and its text becomes
                   ' Alerts(0).
                   Alert(answerNo:=True)
                   main.cmdMsgSend.PerformClick()
               End Sub)
        ' StartsWith leaves the rest of the prompt's text unchecked.
        StringAssert.StartsWith(Alerts(0), "SMS Message Contains More Than 160 Characters")
        Assert.AreEqual(0, Gw.SentLog(user).Count)
    End Sub

    <TestMethod()>
    Public Sub HistoryShowsUnicodeDecodedAndReSendCopiesARow()
        Dim user As String = NewAccount(10)
        ' Five four-digit hex groups are posted as the message. The grid must show them as the
        ' characters with those code units.
        Dim hex As String = "0645" & "0631" & "062D" & "0628" & "0627"
        ' Posted straight to the gateway, outside the main window, so the history starts with
        ' exactly this one row.
        Dim reply As String = New SelvaLia.ClsPostInfo(gstrServerIp, gstrServerPort).PostInfo("SMS_compose_v1.asp",
            "UserName=" & user & "&password=pw" & user & "&MTYPE=OL&To=9833333333&message=" & hex)
        Assert.AreEqual("<SelvaLia>0</SelvaLia>", reply)
        ' Blanking the logged status gives the history row an empty status cell, which the later
        ' Copy relies on.
        Gw.SentLog(user).Single.Status = ""
        Ui.Run(Sub()
                   Dim main As SelvaLia.FrmSelvaLia = OpenMain()
                   Assert.AreEqual(1, main.DataGridView1.Rows.Count)
                   Assert.AreEqual("", main.DataGridView1.Rows(0).Cells(3).Value)
                   Assert.AreEqual(ChrW(&H645) & ChrW(&H631) & ChrW(&H62D) & ChrW(&H628) & ChrW(&H627), main.DataGridView1.Rows(0).Cells(1).Value)
                   main.txtNumber.Text = "9811111111"
                   ' Column 2 holds the number. With it selected, Re-Send appends 9833333333 after
                   ' the number already typed.
                   main.DataGridView1.Rows(0).Cells(2).Selected = True
                   ' A right click reaches the grid as WM_CONTEXTMENU, which opens its menu.
                   Dim click As Message = Message.Create(main.DataGridView1.Handle, &H7B, main.DataGridView1.Handle, New IntPtr(-1))
                   ' WndProc is protected on Control, so it is reached through reflection to
                   ' deliver the message.
                   GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(main.DataGridView1, New Object() {click})
                   main.ReSendToolStripMenuItem.PerformClick()
                   ' Copy on the row's empty status cell copies nothing.
                   main.DataGridView1.ClearSelection()
                   main.DataGridView1.Rows(0).Cells(3).Selected = True
                   main.CopyToolStripMenuItem.PerformClick()
                   main.ContextMenuStrip1.Close()
                   ' After Copy on the empty cell, both boxes still hold what Re-Send put there.
                   Assert.AreEqual("9811111111,9833333333", main.txtNumber.Text)
                   Assert.AreEqual(main.DataGridView1.Rows(0).Cells(1).Value, main.txtMsg.Text)
               End Sub)
    End Sub

    <TestMethod()>
    Public Sub ASecondSendAndARefreshReloadTheFilledHistory()
        NewAccount(10)
        Ui.Run(Sub()
                   Dim main As SelvaLia.FrmSelvaLia = OpenMain()
                   Send(main, "9811111111", "first")
                   ' Waiting for the progress picture to hide, as well as for the row count, means
                   ' the second send starts only after the first reload has ended.
                   Pump(Function() main.DataGridView1.Rows.Count = 1 AndAlso Not main.pbSentSMS.Visible)
                   Send(main, "9822222222", "second")
                   Pump(Function() main.DataGridView1.Rows.Count = 2 AndAlso Not main.pbSentSMS.Visible)
                   main.DataGridView1.Refresh()
                   ' The menu's Refresh runs another history load. The pump waits for its progress
                   ' picture to hide before the grid is checked.
                   main.RefreshToolStripMenuItem.PerformClick()
                   Pump(Function() Not main.pbSentSMS.Visible)
                   main.DataGridView1.Refresh()
                   Assert.AreEqual("second", main.DataGridView1.Rows(1).Cells(1).Value)
               End Sub)
    End Sub

    <TestMethod()>
    Public Sub RightClickOnTheBoxesEnablesOnlyTheEditItems()
        NewAccount()
        Ui.Run(Sub()
                   Dim main As SelvaLia.FrmSelvaLia = OpenMain()
                   ' A single right-button press at (5,5) with no wheel movement.
                   Dim rightDown As New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0)
                   ' OnMouseDown is protected on Control, so it is invoked through reflection.
                   Dim onMouseDown As Reflection.MethodInfo = GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                   For Each box As TextBox In New TextBox() {main.txtNumber, main.txtMsg}
                       ' The grid is right-clicked first, so the assertions show the box's click
                       ' turning off the grid items and turning on the edit items.
                       onMouseDown.Invoke(main.DataGridView1, New Object() {rightDown})
                       onMouseDown.Invoke(box, New Object() {rightDown})
                       Assert.IsFalse(main.ReSendToolStripMenuItem.Enabled Or main.RefreshToolStripMenuItem.Enabled, box.Name)
                       Assert.IsTrue(main.CutToolStripMenuItem.Enabled And main.PasteToolStripMenuItem.Enabled, box.Name)
                   Next
               End Sub)
    End Sub
End Class
