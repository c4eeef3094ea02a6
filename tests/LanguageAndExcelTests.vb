Imports System.Web

<TestClass()>
Public Class LanguageAndExcelTests

    ''' <summary>
    ''' Five characters from the Arabic block, built with ChrW so the source stays plain ASCII.
    ''' </summary>
    Private Shared ReadOnly Arabic As String = ChrW(&H645) & ChrW(&H631) & ChrW(&H62D) & ChrW(&H628) & ChrW(&H627)

    ''' <summary>Answers the next MsgBox, which Mono shows as its internal MessageBoxForm.</summary>
    Private Shared Sub ExpectMsgBox(ByVal answer As DialogResult)
        ' Matches any form by its runtime type name; setting DialogResult closes the modal box and
        ' makes the MsgBox call return that answer.
        Expect(Of Form)(Sub(f)
                            Assert.AreEqual("MessageBoxForm", f.GetType.Name)
                            f.DialogResult = answer
                        End Sub)
    End Sub

    ''' <summary>Fills the sheet grid as its OK does, then opens the compose screen with its Send.</summary>
    Private Shared Function OpenCompose(ByVal arabic As Boolean, ByVal ParamArray rows As String()()) As SelvaLia.frmComposeExcel
        ' Builds in memory what the sheet's OK would load: a DataSet table named EXCELDATA with
        ' columns A, B and C, each row given as a three-string array in column order.
        Dim ds As New DataSet
        Dim table As DataTable = ds.Tables.Add("EXCELDATA")
        table.Columns.Add("A")
        table.Columns.Add("B")
        table.Columns.Add("C")
        For Each row As String() In rows
            table.Rows.Add(row)
        Next
        Dim sheet As SelvaLia.frmSendFromExcel = App.frmSendFromExcel
        sheet.Show()
        ' rbArabic is set before Send is pressed; ExcelArabicModeSendsHex relies on it to get
        ' Unicode sends.
        sheet.rbArabic.Checked = arabic
        sheet.DataGridView1.DataSource = ds
        sheet.DataGridView1.DataMember = table.TableName
        sheet.btnSend.PerformClick()
        Dim compose As SelvaLia.frmComposeExcel = App.frmComposeExcel
        ' Send on the sheet must have shown the compose form; column A then supplies the numbers,
        ' and #B# in the text is replaced by each row's column B value, giving Hi Ann for the
        ' first sample row.
        Assert.IsTrue(compose.Visible)
        compose.cmbexcelcol.SelectedItem = "A"
        compose.txtmsg.Text = "Hi #B#"
        Return compose
    End Function

    ''' <summary>
    ''' Joins each message's Number and Text with a colon, in logged order, so a whole batch
    ''' compares in one assertion.
    ''' </summary>
    Private Shared Function Texts(ByVal user As String) As String()
        Return Gw.SentLog(user).Select(Function(m) m.Number & ":" & m.Text).ToArray
    End Function

    <TestMethod()>
    Public Sub ArabicSmsIsSentAsHexAndShownDecoded()
        Dim user As String = NewAccount(10)
        Ui.Run(Sub()
                   Dim main As SelvaLia.FrmSelvaLia = OpenMain()
                   Expect(Of SelvaLia.ComposeArabicSMS)(Sub(f)
                                                            f.txtSndNum.Text = "9811111111"
                                                            f.txtSndmsg.Text = Arabic
                                                            Alert()
                                                            f.But_Submit.PerformClick()
                                                            f.But_Cancel.PerformClick()
                                                        End Sub)
                   main.tlbarabic.PerformClick()
                   main.RefreshToolStripMenuItem.PerformClick()
                   ' Refresh loads the message list in the background, so the run waits for the
                   ' worker to finish and for one row to appear; cell 1 must show the characters,
                   ' not hex.
                   Pump(Function() Not main.BackgroundWorker1.IsBusy AndAlso main.DataGridView1.Rows.Count = 1)
                   Assert.AreEqual(Arabic, main.DataGridView1.Rows(0).Cells(1).Value)
               End Sub)
        Assert.AreEqual("1 Message(s) Sent Successfully", Alerts(0))
        Dim sent As SmsGateway.SentMessage = Gw.SentLog(user).Single
        Assert.AreEqual(Arabic, sent.Text)
        ' The send is recorded with type Unicode.
        Assert.AreEqual("Unicode", sent.Type)
    End Sub

    <TestMethod()>
    Public Sub ArabicSmsOver70AsksAndOver188IsRefused()
        Dim user As String = NewAccount(10)
        Ui.Run(Sub()
                   Dim main As SelvaLia.FrmSelvaLia = OpenMain()
                   Expect(Of SelvaLia.ComposeArabicSMS)(Sub(f)
                                                            f.txtSndNum.Text = "9811111111"
                                                            ' 71 characters, one over the 70 limit: the warning
                                                            ' is answered No, so nothing is sent.
                                                            f.txtSndmsg.Text = New String(ChrW(&H645), 71)
                                                            Alert(answerNo:=True)
                                                            f.But_Submit.PerformClick()
                                                            ' 189 characters, one over 188, is refused without a
                                                            ' question.
                                                            f.txtSndmsg.Text = New String(ChrW(&H645), 189)
                                                            Alert()
                                                            f.But_Submit.PerformClick()
                                                            f.But_Cancel.PerformClick()
                                                        End Sub)
                   main.tlbarabic.PerformClick()
               End Sub)
        StringAssert.StartsWith(Alerts(0), "SMS Message Contains More Than 70 Characters")
        Assert.AreEqual("SMS Message Contains More Than 188 Characters", Alerts(1))
        ' Neither attempt may send anything for the account.
        Assert.AreEqual(0, Gw.SentLog(user).Count)
    End Sub

    <TestMethod()>
    Public Sub ExcelRowRangeSendsEachRowItsOwnText()
        Dim user As String = NewAccount(10)
        Ui.Run(Sub()
                   Dim compose = OpenCompose(False, {"9811111111", "Ann", "x"}, {"9822222222", "Bob", "y"}, {"9833333333", "Cy", "z"})
                   ' Rows are numbered from 1 and both ends count: 1 to 2 of three rows sends Ann
                   ' and Bob and skips Cy.
                   compose.optRowRange.Checked = True
                   compose.txtStartRow.Text = "1"
                   compose.txtEndRow.Text = "2"
                   Alert()
                   compose.send.PerformClick()
               End Sub)
        Assert.AreEqual("2 Message(s) Sent Successfully", Alerts(0))
        CollectionAssert.AreEqual(New String() {"9811111111:Hi Ann", "9822222222:Hi Bob"}, Texts(user))
    End Sub

    <TestMethod()>
    Public Sub ExcelRowListSendsTheListedRowsUpToTheLast()
        Dim user As String = NewAccount(10)
        Ui.Run(Sub()
                   Dim compose = OpenCompose(False, {"9811111111", "Ann", "x"}, {"9822222222", "Bob", "y"},
                                             {"9833333333", "Cy", "z"}, {"9844444444", "Di", "w"})
                   compose.optRows.Checked = True
                   ' 1,3-4 mixes a single row with a range: rows 1, 3 and 4, the last being the
                   ' sheet's final row, give three messages.
                   compose.txtRows.Text = "1,3-4"
                   Alert()
                   compose.send.PerformClick()
               End Sub)
        Assert.AreEqual("3 Message(s) Sent Successfully", Alerts(0))
        CollectionAssert.AreEqual(New String() {"9811111111:Hi Ann", "9833333333:Hi Cy", "9844444444:Hi Di"}, Texts(user))
    End Sub

    <TestMethod()>
    Public Sub ExcelIgnoreDuplicatesKeepsEachNumbersOwnRowAndATrailingHashIsText()
        Dim user As String = NewAccount(10)
        Ui.Run(Sub()
                   ' 9811111111 appears in rows 1 and 2; with chk_distinct set only its first row,
                   ' Ann, is sent, so three rows give two messages, and the final # has no partner
                   ' so it is sent as a literal #.
                   Dim compose = OpenCompose(False, {"9811111111", "Ann", "x"}, {"9811111111", "Bob", "y"}, {"9822222222", "Cy", "z"})
                   compose.txtmsg.Text = "Hi #B# #"
                   compose.chk_distinct.Checked = True
                   compose.optRowRange.Checked = True
                   compose.txtStartRow.Text = "1"
                   compose.txtEndRow.Text = "3"
                   Alert()
                   compose.send.PerformClick()
               End Sub)
        Assert.AreEqual("2 Message(s) Sent Successfully", Alerts(0))
        CollectionAssert.AreEqual(New String() {"9811111111:Hi Ann #", "9822222222:Hi Cy #"}, Texts(user))
    End Sub

    <TestMethod()>
    Public Sub ExcelArabicModeSendsHex()
        Dim user As String = NewAccount(10)
        Ui.Run(Sub()
                   ' Arabic mode is set on the sheet; #B# is still filled with Ann and the send is
                   ' recorded as Unicode.
                   Dim compose = OpenCompose(True, {"9811111111", "Ann", "x"})
                   compose.txtmsg.Text = Arabic & " #B#"
                   compose.optRowRange.Checked = True
                   compose.txtStartRow.Text = "1"
                   compose.txtEndRow.Text = "1"
                   Alert()
                   compose.send.PerformClick()
               End Sub)
        Assert.AreEqual("1 Message(s) Sent Successfully", Alerts(0))
        Dim sent As SmsGateway.SentMessage = Gw.SentLog(user).Single
        Assert.AreEqual(Arabic & " Ann", sent.Text)
        Assert.AreEqual("Unicode", sent.Type)
    End Sub

    <TestMethod()>
    Public Sub ExcelRefusesMissingOrReversedRowRange()
        Dim user As String = NewAccount(10)
        Ui.Run(Sub()
                   Dim compose = OpenCompose(False, {"9811111111", "Ann", "x"}, {"9822222222", "Bob", "y"})
                   compose.optRowRange.Checked = True
                   ' Only the end row is filled, so the missing start row is reported first.
                   compose.txtEndRow.Text = "2"
                   Alert()
                   compose.send.PerformClick()
                   compose.txtStartRow.Text = "2"
                   ' 2 to 1 is refused; ExcelArabicModeSendsHex sends with start and end both 1,
                   ' so equal ends pass despite the wording of the message.
                   compose.txtEndRow.Text = "1"
                   Alert()
                   compose.send.PerformClick()
               End Sub)
        CollectionAssert.AreEqual(New String() {"Please Enter Start Row", "End Row Should Be Greater Than Start Row"}, Alerts.ToArray)
        Assert.AreEqual(0, Gw.SentLog(user).Count)
    End Sub

    <TestMethod()>
    Public Sub ExcelTemplatesAreListedSavedAndDeleted()
        ' Saves a template by a direct post to the save page, with the text URL-encoded like the
        ' rest of the form body.
        Dim user As String = NewAccount(0)
        Assert.AreEqual("Message Saved Successfully", New SelvaLia.ClsPostInfo(gstrServerIp, gstrServerPort).PostInfo("SaveUserMessageExcel07.asp",
            "User=" & user & "&passwd=pw" & user & "&Ver=1.3&MsgName=Greet&SaveMsg=" & HttpUtility.UrlEncode("Hello #B#")))
        Ui.Run(Sub()
                   Dim compose = OpenCompose(False, {"9811111111", "Ann", "x"})
                   ' Selecting the first template loads its text into the message box.
                   compose.Templates.SelectedIndex = 0
                   Assert.AreEqual("Hello #B#", compose.txtmsg.Text)
                   compose.CheckBox_Save.Checked = True
                   compose.TextBox_save.Text = "Bye"
                   compose.txtmsg.Text = "Bye #B#"
                   ' Saving shows one message box, answered OK.
                   ExpectMsgBox(DialogResult.OK)
                   compose.command_Save.PerformClick()
                   ' Index 0 still holds Greet here, since after the delete only Bye is left.
                   compose.Templates.SelectedIndex = 0
                   ' Delete brings up two boxes, a confirmation answered Yes and then a notice
                   ' answered OK; they are set up in that order before the click.
                   ExpectMsgBox(DialogResult.Yes)
                   ExpectMsgBox(DialogResult.OK)
                   compose.command_Delete.PerformClick()
                   CollectionAssert.AreEqual(New String() {"Bye"}, compose.Templates.Items.Cast(Of String).ToArray)
                   compose.Templates.SelectedIndex = 0
                   Assert.AreEqual("Bye #B#", compose.txtmsg.Text)
               End Sub)
        ' The account must end with just the Bye template and its text.
        Dim templates As Dictionary(Of String, String) = Gw.Templates(user)
        Assert.AreEqual(1, templates.Count)
        Assert.AreEqual("Bye #B#", templates("Bye"))
    End Sub
End Class
