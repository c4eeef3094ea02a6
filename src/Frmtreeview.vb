' Lets the user pick phone numbers from a tree of contact groups loaded from a per-user XML file,
' keeping a comma-joined list of the chosen numbers. Load starts a background worker and shows a
' modal progress form. The worker's completion handler builds the tree on the UI thread,
' pre-checks saved contacts whose number is also in the caller's current text, and closes the
' progress form. Every check change goes through the AfterCheck handler, which copies a group's
' state to its contacts, keeps a group checked only when all its contacts are, and adds or removes
' numbers in ActualMNos and FrmSelvaLia.treeviewdata. The flags isparent and checkedduetochilds
' stop these check changes made by the code from re-entering each other, and OK copies the numbers
' into whichever caller form the global flags name.
Imports System.IO
Imports System.Web

''' <summary>
''' ActualMNos holds the checked numbers joined by commas; FrmSelvaLia.treeviewdata holds the
''' matching "group_id:name:mobile_number" keys joined the same way, and both are edited together.
''' </summary>
Public Class Frmtreeview
    ''' <summary>
    ''' True only while a group's check is being copied to its contacts; each contact's Checked
    ''' change re-enters AfterCheck, and this flag makes those nested calls skip the sibling scan
    ''' and the list update, which the group loop does itself.
    ''' </summary>
    Dim isparent As Boolean = False
    ''' <summary>
    ''' True only while the code sets a group's check to match its contacts, so the group's own
    ''' AfterCheck call does not push that state back down to every contact.
    ''' </summary>
    Dim checkedduetochilds As Boolean = False
    ''' <summary>
    ''' Starts empty on each load and is refilled by the AfterCheck calls that pre-checked contacts
    ''' trigger; cmdok_Click copies it to the caller.
    ''' </summary>
    Dim ActualMNos As String = ""
    Private Sub Frmtreeview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The worker starts before the modal ShowDialog below; its RunWorkerCompleted handler runs
        ' inside that dialog's message loop and closes frmProgress, which lets ShowDialog return.
        bgwTreeView.RunWorkerAsync()
        Me.Cursor = Cursors.WaitCursor

        frmProgress.Label1.Text = "Pleast Wait......Loading!"
        frmProgress.pbLoading.Value = 0

        frmProgress.ShowDialog()
    End Sub


    ''' <summary>
    ''' Handles every check change, whether from the user or from the code; a group node (one with
    ''' contacts) pushes its state down, and a contact node updates its group and the two lists.
    ''' </summary>
    Private Sub treeview1_AfterCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treePhoneDisplay.AfterCheck
        Dim eItem As TreeNode = e.Node
        Dim checkedornot As Boolean = eItem.Checked
        Dim checkparentselected As Boolean = True
        Dim data() As String = New String() {}
        Try
            ' A group change made under checkedduetochilds only mirrors its contacts, so it must
            ' not cascade back down.
            If (eItem.Nodes.Count <> 0) And (checkedduetochilds = False) Then
                isparent = True
                Me.Cursor = Cursors.WaitCursor
                For i As Integer = 0 To e.Node.Nodes.Count - 1
                    ' Only contacts whose state changes are added to or removed from the lists.
                    Dim blnWasChecked As Boolean = eItem.Nodes(i).Checked
                    ' This assignment re-enters AfterCheck for the contact, but isparent is True
                    ' there, so that nested call changes nothing and the list update happens here
                    ' instead.
                    eItem.Nodes(i).Checked = eItem.Checked
                    If eItem.Checked And Not blnWasChecked Then
                        If String.IsNullOrEmpty(ActualMNos) Then
                            data = Split(eItem.Nodes(i).ImageKey, ":")
                            ActualMNos = data(2)
                            FrmSelvaLia.treeviewdata = eItem.Nodes(i).ImageKey
                        Else
                            data = Split(eItem.Nodes(i).ImageKey, ":")
                            ActualMNos = ActualMNos & "," & data(2)
                            FrmSelvaLia.treeviewdata = FrmSelvaLia.treeviewdata & "," & eItem.Nodes(i).ImageKey
                        End If
                    ElseIf eItem.Checked = Nothing And blnWasChecked Then
                        data = Split(eItem.Nodes(i).ImageKey, ":")
                        If ActualMNos.Contains(data(2)) Then
                            ' The number is removed with its comma so the list stays comma-joined:
                            ' for "111,222,333", unchecking 222 matches ",222" and leaves
                            ' "111,333"; unchecking 111 finds no ",111", matches "111," and leaves
                            ' "222,333"; a lone "111" becomes empty.
                            If ActualMNos.Contains("," & data(2)) Or ActualMNos.Contains(data(2) & ",") Then
                                If ActualMNos.Contains("," & data(2)) Then
                                    ActualMNos = Replace(ActualMNos, "," & data(2), "", 1, 1)
                                    FrmSelvaLia.treeviewdata = Replace(FrmSelvaLia.treeviewdata, "," & eItem.Nodes(i).ImageKey, "", 1, 1)
                                ElseIf ActualMNos.Contains(data(2) & ",") Then
                                    ActualMNos = Replace(ActualMNos, data(2) & ",", "", 1, 1)
                                    FrmSelvaLia.treeviewdata = Replace(FrmSelvaLia.treeviewdata, eItem.Nodes(i).ImageKey & ",", "", 1, 1)
                                End If
                            Else
                                ActualMNos = Replace(ActualMNos, data(2), "", 1, 1)
                                ' In the sole-entry case treeviewdata loses every occurrence of
                                ' the key (count -1), while ActualMNos loses only the first.
                                FrmSelvaLia.treeviewdata = Replace(FrmSelvaLia.treeviewdata, eItem.Nodes(i).ImageKey, "", 1, -1)

                            End If
                        End If
                    End If
                Next
                isparent = False
            End If
            ' A contact changed directly re-evaluates its group: the first unchecked sibling
            ' clears the group's check, and only when no sibling is unchecked does the group
            ' become checked.
            If eItem.Parent IsNot Nothing And isparent = False Then

                For i As Integer = 0 To eItem.Parent.Nodes.Count - 1
                    If eItem.Parent.Nodes(i).Checked = False Then
                        If eItem.Parent.Checked = True Then
                            ' The flag keeps the group's nested AfterCheck from unchecking every
                            ' contact; a group is a top-level node with no parent, so that nested
                            ' call does nothing further.
                            checkedduetochilds = True
                            eItem.Parent.Checked = False
                            checkedduetochilds = False
                        End If

                        checkparentselected = False
                        Exit For
                    End If
                Next
                If checkparentselected = True Then
                    checkedduetochilds = True
                    eItem.Parent.Checked = True
                    checkedduetochilds = False
                End If

            End If
            ' Same add and remove rules as the group loop above, applied to this single contact's
            ' ImageKey.
            If eItem.Parent IsNot Nothing And isparent = False Then
                If eItem.Checked Then
                    If String.IsNullOrEmpty(ActualMNos) Then
                        data = Split(eItem.ImageKey, ":")
                        ActualMNos = data(2)
                        FrmSelvaLia.treeviewdata = eItem.ImageKey
                    Else
                        data = Split(eItem.ImageKey, ":")
                        ActualMNos = ActualMNos & "," & data(2)
                        FrmSelvaLia.treeviewdata = FrmSelvaLia.treeviewdata & "," & eItem.ImageKey
                    End If
                ElseIf eItem.Checked = Nothing Then
                    data = Split(eItem.ImageKey, ":")
                    If ActualMNos.Contains(data(2)) Then
                        If ActualMNos.Contains("," & data(2)) Or ActualMNos.Contains(data(2) & ",") Then
                            If ActualMNos.Contains("," & data(2)) Then
                                ActualMNos = Replace(ActualMNos, "," & data(2), "", 1, 1)
                                FrmSelvaLia.treeviewdata = Replace(FrmSelvaLia.treeviewdata, "," & eItem.ImageKey, "", 1, 1)
                            ElseIf ActualMNos.Contains(data(2) & ",") Then
                                ActualMNos = Replace(ActualMNos, data(2) & ",", "", 1, 1)
                                FrmSelvaLia.treeviewdata = Replace(FrmSelvaLia.treeviewdata, eItem.ImageKey & ",", "", 1, 1)
                            End If
                        Else
                            ActualMNos = Replace(ActualMNos, data(2), "", 1, 1)
                            FrmSelvaLia.treeviewdata = Replace(FrmSelvaLia.treeviewdata, eItem.ImageKey, "", 1, -1)

                        End If
                    End If
                End If
            End If
        Catch ex As Exception


        Finally
            data = Nothing
            ' Restores the cursor whichever path the handler took.
            Me.Cursor = Cursors.Default
        End Try


    End Sub

    ''' <summary>
    ''' Checks have already changed FrmSelvaLia.treeviewdata; closing does not undo that, it only
    ''' skips writing ActualMNos.
    ''' </summary>
    Private Sub cmdcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdcancel.Click

        Me.Close()
    End Sub



    ''' <summary>
    ''' The global flags are tested in this order and only the first True one receives the numbers;
    ''' if none is set, the form just closes.
    ''' </summary>
    Private Sub cmdok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdok.Click
        If gboolMDIForm Then
            FrmSelvaLia.txtNumber.Text = ActualMNos
        ElseIf gboolSendSMS Then
            frmSendSMS.txtSndNum.Text = ActualMNos
        ElseIf gboolArabicSMS Then
            ComposeArabicSMS.txtSndNum.Text = ActualMNos
        ElseIf gboolschedulerSMS Then
            frmScheduler.txt_to.Text = ActualMNos
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs on the UI thread once the worker ends, so it can build treePhoneDisplay directly; its
    ''' Finally closes the progress dialog opened in Frmtreeview_Load.
    ''' </summary>
    Private Sub bgwTreeView_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwTreeView.RunWorkerCompleted
        Dim ParentNode As TreeNode
        Dim ChildNode As TreeNode
        Dim dsTreeview As New DataSet
        Dim strNumbers As String = ""
        Dim ChildRow As DataRow
        Dim ParentRow As DataRow
        Dim data() As String = New String() {}
        Dim data1() As String = New String() {}
        Try
            ' All three files share a prefix made from the URL-encoded user name; if the XML is
            ' missing, Exit Sub still runs the Finally block, so the progress dialog closes and
            ' the tree stays empty.
            If File.Exists(Application.StartupPath & "/" & HttpUtility.UrlEncode(gstrSelvaLiaUserName) & "SelvaLia.xml") = False Then

                Exit Sub
            End If
            treePhoneDisplay.CheckBoxes = True
            ' The schema is read first so ReadXml fills the tables it defines, including group_mst
            ' and group_individuals used below.
            dsTreeview.ReadXmlSchema(Application.StartupPath & "/" & HttpUtility.UrlEncode(gstrSelvaLiaUserName) & "SelvaLiaschema.xsd")
            dsTreeview.ReadXml(Application.StartupPath & "/" & HttpUtility.UrlEncode(gstrSelvaLiaUserName) & "SelvaLia.xml")
            ' This relation is what GetChildRows("GroupsToMnumbers") follows to list each group's
            ' contacts.
            dsTreeview.Relations.Add("GroupsToMnumbers", dsTreeview.Tables("group_mst").Columns("group_id"), dsTreeview.Tables("group_individuals").Columns("group_id"))
            ' Only these two callers seed the current numbers; for the others strNumbers stays empty.
            If gboolMDIForm Then
                strNumbers = FrmSelvaLia.txtNumber.Text.Trim()
            ElseIf gboolSendSMS Then
                strNumbers = frmSendSMS.txtSndNum.Text.Trim
            End If
            If Not FrmSelvaLia.treeviewdata = "" Then
                ' Each entry is a "group_id:name:mobile_number" key from an earlier selection.
                data = Split(FrmSelvaLia.treeviewdata, ",")
            End If
            For Each ParentRow In dsTreeview.Tables("group_mst").Rows
                ParentNode = New TreeNode
                ParentNode.Text = ParentRow("group_name")
                Me.treePhoneDisplay.Nodes.Add(ParentNode)
                For Each ChildRow In ParentRow.GetChildRows("GroupsToMnumbers")
                    ' Lets the progress form repaint between contacts.
                    Application.DoEvents()
                    ' One step per contact, wrapping back to 0 at the maximum.
                    If frmProgress.pbLoading.Value = frmProgress.pbLoading.Maximum Then
                        frmProgress.pbLoading.Value = 0
                    End If
                    frmProgress.pbLoading.Value = frmProgress.pbLoading.Value + 1
                    ChildNode = New TreeNode

                    ChildNode.Text = ChildRow("name") & "   " & "--" & "   " & ChildRow("mobile_number")
                    ' The node's Name is the mobile number and its ImageKey carries the
                    ' group_id:name:mobile_number key that AfterCheck splits, taking index 2 as
                    ' the number; ChildNode only supplies the display text.
                    ParentNode.Nodes.Add(ChildRow("mobile_number").ToString, ChildNode.Text, ChildRow("group_id") & ":" & ChildRow("name") & ":" & ChildRow("mobile_number").ToString)
                    ' The new contact is unchecked, so a group checked by an earlier contact is
                    ' unchecked again.
                    If ParentNode.Checked Then
                        checkedduetochilds = True
                        ParentNode.Checked = False
                        checkedduetochilds = False
                    End If
                    ' A contact is pre-checked only when its number is in the caller's text and a
                    ' saved key matches all three fields, so a number saved under one group does
                    ' not check the same number in another group.
                    If strNumbers.Contains(ChildRow("mobile_number")) Then
                        If data.Length > 0 Then
                            For i As Integer = 0 To data.Length - 1
                                data1 = Split(data(i), ":")
                                If data1(0) = ChildRow("group_id") And data1(1) = ChildRow("name") And data1(2) = ChildRow("mobile_number") Then
                                    ' Checking here fires AfterCheck, which runs the same
                                    ' bookkeeping as a user click: the number is appended to
                                    ' ActualMNos and the group is checked if all its contacts
                                    ' added so far are checked.
                                    ParentNode.Nodes(ParentNode.Nodes.Count - 1).Checked = True
                                    Exit For
                                End If
                            Next
                        End If
                    End If
                Next
            Next
            ' Fills the bar once every contact has been added.
            frmProgress.pbLoading.Value = frmProgress.pbLoading.Maximum
        Catch ex As IO.IOException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SelvaLia")
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "SelvaLia")
        Finally
            Me.Cursor = Cursors.Default
            ' Closing frmProgress ends its ShowDialog in Frmtreeview_Load; this runs on every
            ' path, including the missing-file exit.
            frmProgress.Close()
            frmProgress.Dispose()
            treePhoneDisplay.ExpandAll()
            treePhoneDisplay.Scrollable = True
            ' Sort orders groups and contacts by their display text after loading, so the row
            ' order of the XML is not kept.
            treePhoneDisplay.Sort()
            dsTreeview.Dispose()
            dsTreeview = Nothing
            ParentNode = Nothing
            ChildNode = Nothing
            ChildRow = Nothing
            ParentRow = Nothing
        End Try

    End Sub
End Class
