''' <summary>
''' Drives the phone book screens from the main window: a group and its contacts are built and saved
''' in the address book screen, then picked in the tree picker to fill the main number box. Modal
''' screens are answered by steps queued with Expect before the click that opens them, so the queued
''' order must match the order the screens appear in. ExpectGroup queues a whole address book
''' session and ClickPicture raises a picture box's Click. The tests also check that a repeated
''' group name and a repeated contact name are each refused with an alert mentioning "unique".
''' </summary>
<TestClass()>
Public Class PhoneBookTests

    ''' <summary>A picture box has no PerformClick; a mouse click reaches its Click event through OnClick.</summary>
    Friend Shared Sub ClickPicture(ByVal picture As PictureBox)
        ' EventArgs.Empty is passed as the event data, as a plain click carries no extra data.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(picture, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Queues, for the next Phone Book screen, a new group with "name=number" contacts, saved and closed.</summary>
    Friend Shared Sub ExpectGroup(ByVal group As String, ByVal ParamArray contacts() As String)
        Expect(Of SelvaLia.frmaddressbook)(Sub(f)
                                                f.txtGroupName.Text = group
                                                f.btnAddGroup.PerformClick()
                                                For Each contact As String In contacts
                                                    ' Each contact is split on "=", so "Anil=9811111111"
                                                    ' gives the name "Anil" and the number "9811111111".
                                                    ' An entry with no "=" would throw at index 1.
                                                    f.txtName.Text = contact.Split("="c)(0)
                                                    f.txtMobileNumber.Text = contact.Split("="c)(1)
                                                    f.btnAddContact.PerformClick()
                                                Next
                                                ' Saving shows one alert, so its answer is queued
                                                ' before Save is clicked.
                                                Alert()
                                                f.btnSave.PerformClick()
                                                f.btnClose.PerformClick()
                                            End Sub)
    End Sub

    <TestMethod()>
    Public Sub SavedGroupFillsTheMainNumbersFromThePicker()
        NewAccount()
        Ui.Run(Sub()
                   Dim main As SelvaLia.FrmSelvaLia = OpenMain()
                   ' Queued before the menu click, because the address book opens modally and its
                   ' steps run from its own message loop.
                   ExpectGroup("Friends", "Anil=9811111111", "Bala=9822222222")
                   main.ContactsToolStripMenuItem.PerformClick()
                   ' The picker's step is queued before the picture click that opens it.
                   Expect(Of SelvaLia.Frmtreeview)(Sub(f)
                                                       Assert.AreEqual("Friends", f.treePhoneDisplay.Nodes(0).Text)
                                                       ' Only the first contact is checked, so OK brings
                                                       ' back only 9811111111.
                                                       f.treePhoneDisplay.Nodes(0).Nodes(0).Checked = True
                                                       f.cmdok.PerformClick()
                                                   End Sub)
                   ClickPicture(main.pbPhoneBook)
                   ' Opened again, the picker shows the first contact checked and the group not;
                   ' checking the group adds only the other contact.
                   Expect(Of SelvaLia.Frmtreeview)(Sub(f)
                                                       Assert.IsTrue(f.treePhoneDisplay.Nodes(0).Nodes(0).Checked)
                                                       Assert.IsFalse(f.treePhoneDisplay.Nodes(0).Checked)
                                                       f.treePhoneDisplay.Nodes(0).Checked = True
                                                       f.cmdok.PerformClick()
                                                   End Sub)
                   ClickPicture(main.pbPhoneBook)
                   ' Across both picker rounds each number appears once, in contact order.
                   Assert.AreEqual("9811111111,9822222222", main.txtNumber.Text)
               End Sub)
        ' The only alert recorded in this test comes from the save inside ExpectGroup.
        Assert.AreEqual("Phone Book Saved Successfully", Alerts(0))
    End Sub

    <TestMethod()>
    Public Sub RefusesARepeatedGroupAndARepeatedNameInAGroup()
        NewAccount()
        Dim groups, contacts As Integer
        Ui.Run(Sub()
                   Dim main As SelvaLia.FrmSelvaLia = OpenMain()
                   Expect(Of SelvaLia.frmaddressbook)(Sub(f)
                                                          f.txtGroupName.Text = "Friends"
                                                          f.btnAddGroup.PerformClick()
                                                          ' Adding the same group name a second time raises an
                                                          ' alert, so its answer is queued first.
                                                          Alert()
                                                          f.btnAddGroup.PerformClick()
                                                          ' Read inside the step, while the screen is still
                                                          ' open.
                                                          groups = f.lstGroups.Items.Count
                                                          f.txtName.Text = "Anil"
                                                          f.txtMobileNumber.Text = "9811111111"
                                                          f.btnAddContact.PerformClick()
                                                          ' The same name "Anil" is given a different number,
                                                          ' so the refusal depends on the name alone.
                                                          f.txtMobileNumber.Text = "9822222222"
                                                          Alert()
                                                          f.btnAddContact.PerformClick()
                                                          contacts = f.lstContacts.Items.Count
                                                          ' Closed without Save, so the two refusals are the
                                                          ' only alerts.
                                                          f.btnClose.PerformClick()
                                                      End Sub)
                   main.ContactsToolStripMenuItem.PerformClick()
               End Sub)
        Assert.AreEqual(1, groups)
        Assert.AreEqual(1, contacts)
        ' Exactly two alerts, one for each refused add.
        Assert.AreEqual(2, Alerts.Count)
        StringAssert.Contains(Alerts(0), "unique")
        StringAssert.Contains(Alerts(1), "unique")
    End Sub
End Class
