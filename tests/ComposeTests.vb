''' <summary>
''' Exercises the plain compose, phone book, scheduler and sent-messages screens through their
''' buttons, then compares the alerts raised and the messages recorded for a fresh test account.
''' Each test sets up the handling of a form with Expect before clicking the main-window control
''' that opens it, and that handler presses the form's buttons in the order a user would. Compose is
''' shared by two tests and closes each compose form with Cancel after its single Submit, so several
''' sends can run from one main window.
''' </summary>
<TestClass()>
Public Class ComposeTests

    Private Shared Sub Compose(ByVal main As SelvaLia.FrmSelvaLia, ByVal numbers As String, ByVal message As String)
        Expect(Of SelvaLia.frmSendSMS)(Sub(f)
                                           f.txtSndNum.Text = numbers
                                           f.txtSndmsg.Text = message
                                           Alert()
                                           ' Cancel follows Submit so the form is closed whether
                                           ' the send was accepted or refused.
                                           f.But_Submit.PerformClick()
                                           f.But_Cancel.PerformClick()
                                       End Sub)
        main.tlbSendSMS.PerformClick()
    End Sub

    <TestMethod()>
    Public Sub SendsToTwoNumbers()
        Dim user As String = NewAccount(10)
        ' The two numbers share one comma-separated field and must go out as two messages, in the
        ' order typed, each with the same text.
        Ui.Run(Sub() Compose(OpenMain(), "9811111111,9822222222", "hello there"))
        Assert.AreEqual("2 Message(s) Sent Successfully", Alerts(0))
        Dim sent As List(Of SmsGateway.SentMessage) = Gw.SentLog(user)
        CollectionAssert.AreEqual(New String() {"9811111111", "9822222222"}, sent.Select(Function(m) m.Number).ToArray)
        Assert.IsTrue(sent.All(Function(m) m.Text = "hello there"))
    End Sub

    <TestMethod()>
    Public Sub RefusesMissingAndShortNumbers()
        Dim user As String = NewAccount(10)
        Ui.Run(Sub()
                   Dim main As SelvaLia.FrmSelvaLia = OpenMain()
                   Compose(main, "", "hello")
                   ' Nine digits, one short of the ten required; the empty field before it is
                   ' refused first, and neither attempt leaves anything sent for the account.
                   Compose(main, "981111111", "hello")
               End Sub)
        CollectionAssert.AreEqual(New String() {"Please enter mobile number(s)", "Mobile Number Should Not be less than 10 digits"}, Alerts.ToArray)
        Assert.AreEqual(0, Gw.SentLog(user).Count)
    End Sub

    <TestMethod()>
    Public Sub PhoneBookFillsTheNumbers()
        NewAccount()
        Dim numbers As String = ""
        Ui.Run(Sub()
                   Dim main As SelvaLia.FrmSelvaLia = OpenMain()
                   PhoneBookTests.ExpectGroup("Friends", "Anil=9811111111")
                   main.ContactsToolStripMenuItem.PerformClick()
                   Expect(Of SelvaLia.frmSendSMS)(Sub(f)
                                                      Expect(Of SelvaLia.Frmtreeview)(Sub(t)
                                                                                          ' Checks the first contact under the first group and
                                                                                          ' confirms with OK, which should copy its number
                                                                                          ' into the compose field.
                                                                                          t.treePhoneDisplay.Nodes(0).Nodes(0).Checked = True
                                                                                          t.cmdok.PerformClick()
                                                                                      End Sub)
                                                      PhoneBookTests.ClickPicture(f.PBPhoneBook)
                                                      ' The field is read before Cancel closes the form.
                                                      numbers = f.txtSndNum.Text
                                                      f.But_Cancel.PerformClick()
                                                  End Sub)
                   main.tlbSendSMS.PerformClick()
               End Sub)
        Assert.AreEqual("9811111111", numbers)
    End Sub

    <TestMethod()>
    Public Sub SentScreenShowsScheduledAndUnicodeRows()
        Dim user As String = NewAccount(10)
        ' Posts a message straight to the compose page with MTYPE=OL and the text written as hex
        ' digits, four per character; the Sent screen is later expected to show the two characters
        ' asserted at the end.
        Dim reply As String = New SelvaLia.ClsPostInfo(gstrServerIp, gstrServerPort).PostInfo("SMS_compose_v1.asp",
            "UserName=" & user & "&password=pw" & user & "&MTYPE=OL&To=9833333333&message=06450631")
        Assert.AreEqual("<SelvaLia>0</SelvaLia>", reply)
        Dim rows As New List(Of String)
        Ui.Run(Sub()
                   Dim main As SelvaLia.FrmSelvaLia = OpenMain()
                   Expect(Of SelvaLia.frmScheduler)(Sub(f)
                                                        f.txt_to.Text = "9811111111"
                                                        f.txtMessage.Text = "later"
                                                        ' A time one day ahead makes this a scheduled send,
                                                        ' reported by its own alert.
                                                        f.dtpSchedule.Value = Now.AddDays(1)
                                                        Alert()
                                                        f.btnSchedule.PerformClick()
                                                        f.btnCancel.PerformClick()
                                                    End Sub)
                   main.tlbScheduler.PerformClick()
                   Expect(Of SelvaLia.frmSentsms)(Sub(f)
                                                      For Each row As DataGridViewRow In f.dgvSentSMS.Rows
                                                          ' Cells 1 and 3 are read as message text and status
                                                          ' and joined with a bar, so each row compares as one
                                                          ' string.
                                                          rows.Add(row.Cells(1).Value & "|" & row.Cells(3).Value)
                                                      Next
                                                      f.btnClose.PerformClick()
                                                  End Sub)
                   main.tlbSentSMS.PerformClick()
               End Sub)
        Assert.AreEqual("1 Message(s) Scheduled Successfully", Alerts(0))
        ' The posted row comes first, shown as characters rather than hex, then the scheduled one.
        CollectionAssert.AreEqual(New String() {ChrW(&H645) & ChrW(&H631) & "|Sent", "later|Scheduled"}, rows)
    End Sub
End Class
