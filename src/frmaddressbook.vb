Imports System.Web

Public Class frmaddressbook
    Dim dsPhoneBook As DataSet

    Private Sub frmaddressbook_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dsPhoneBook = New DataSet
        dsPhoneBook.ReadXmlSchema(Application.StartupPath & "/" & HttpUtility.UrlEncode(gstrSelvaLiaUserName) & "SelvaLiaschema.xsd")
        dsPhoneBook.ReadXml(Application.StartupPath & "/" & HttpUtility.UrlEncode(gstrSelvaLiaUserName) & "SelvaLia.xml")
        dsPhoneBook.Relations.Add("GroupsToMnumbers", dsPhoneBook.Tables("group_mst").Columns("group_id"), dsPhoneBook.Tables("group_individuals").Columns("group_id"))
        FillGroups(-1)
    End Sub

    ' Each change is committed with AcceptChanges, so the list box indexes match the table rows
    ' and the child rows of the selected group.
    Private Sub FillGroups(ByVal intSelected As Integer)
        lstGroups.Items.Clear()
        For Each row As DataRow In dsPhoneBook.Tables("group_mst").Rows
            lstGroups.Items.Add(row("group_name"))
        Next
        lstGroups.SelectedIndex = intSelected
        FillContacts()
    End Sub

    Private Sub FillContacts()
        lstContacts.Items.Clear()
        If lstGroups.SelectedIndex < 0 Then
            Return
        End If
        For Each row As DataRow In dsPhoneBook.Tables("group_mst").Rows(lstGroups.SelectedIndex).GetChildRows("GroupsToMnumbers")
            lstContacts.Items.Add(row("name") & "   " & "--" & "   " & row("mobile_number"))
        Next
    End Sub

    Private Sub lstGroups_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstGroups.SelectedIndexChanged
        If lstGroups.SelectedIndex >= 0 Then
            txtGroupName.Text = dsPhoneBook.Tables("group_mst").Rows(lstGroups.SelectedIndex)("group_name")
        End If
        FillContacts()
    End Sub

    Private Sub lstContacts_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstContacts.SelectedIndexChanged
        If lstContacts.SelectedIndex < 0 Then
            Return
        End If
        Dim row As DataRow = dsPhoneBook.Tables("group_mst").Rows(lstGroups.SelectedIndex).GetChildRows("GroupsToMnumbers")(lstContacts.SelectedIndex)
        txtName.Text = row("name")
        txtMobileNumber.Text = row("mobile_number")
    End Sub

    Private Sub btnAddGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddGroup.Click
        If txtGroupName.Text.Trim = "" Then
            ShowMessage("Please Enter Group Name")
            Return
        End If
        ' Rows.Add throws on a group name that is already present and leaves the table as it was.
        Try
            Dim row As DataRow = dsPhoneBook.Tables("group_mst").NewRow
            row("group_name") = txtGroupName.Text.Trim
            dsPhoneBook.Tables("group_mst").Rows.Add(row)
            dsPhoneBook.AcceptChanges()
            FillGroups(dsPhoneBook.Tables("group_mst").Rows.Count - 1)
        Catch ex As Exception
            ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub btnRenameGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRenameGroup.Click
        If lstGroups.SelectedIndex < 0 Then
            ShowMessage("Please Select Group")
            Return
        End If
        If txtGroupName.Text.Trim = "" Then
            ShowMessage("Please Enter Group Name")
            Return
        End If
        Dim row As DataRow = dsPhoneBook.Tables("group_mst").Rows(lstGroups.SelectedIndex)
        Try
            row.BeginEdit()
            row("group_name") = txtGroupName.Text.Trim
            row.EndEdit()
            dsPhoneBook.AcceptChanges()
            FillGroups(lstGroups.SelectedIndex)
        Catch ex As Exception
            row.CancelEdit()
            ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub btnDeleteGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteGroup.Click
        If lstGroups.SelectedIndex < 0 Then
            ShowMessage("Please Select Group")
            Return
        End If
        Try
            Dim row As DataRow = dsPhoneBook.Tables("group_mst").Rows(lstGroups.SelectedIndex)
            For Each child As DataRow In row.GetChildRows("GroupsToMnumbers")
                child.Delete()
            Next
            row.Delete()
            dsPhoneBook.AcceptChanges()
            txtGroupName.Text = ""
            FillGroups(-1)
        Catch ex As Exception
            dsPhoneBook.RejectChanges()
            ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub btnAddContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddContact.Click
        If lstGroups.SelectedIndex < 0 Then
            ShowMessage("Please Select Group")
            Return
        End If
        If txtName.Text.Trim = "" Or txtMobileNumber.Text.Trim = "" Then
            ShowMessage("Please Enter Name And Mobile Number")
            Return
        End If
        ' Rows.Add throws on a name that is already present in this group.
        Try
            Dim row As DataRow = dsPhoneBook.Tables("group_individuals").NewRow
            row("group_id") = dsPhoneBook.Tables("group_mst").Rows(lstGroups.SelectedIndex)("group_id")
            row("name") = txtName.Text.Trim
            row("mobile_number") = txtMobileNumber.Text.Trim
            dsPhoneBook.Tables("group_individuals").Rows.Add(row)
            dsPhoneBook.AcceptChanges()
            FillContacts()
        Catch ex As Exception
            ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub btnUpdateContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpdateContact.Click
        If lstGroups.SelectedIndex < 0 Then
            ShowMessage("Please Select Group")
            Return
        End If
        If lstContacts.SelectedIndex < 0 Then
            ShowMessage("Please Select Contact")
            Return
        End If
        If txtName.Text.Trim = "" Or txtMobileNumber.Text.Trim = "" Then
            ShowMessage("Please Enter Name And Mobile Number")
            Return
        End If
        Dim row As DataRow = dsPhoneBook.Tables("group_mst").Rows(lstGroups.SelectedIndex).GetChildRows("GroupsToMnumbers")(lstContacts.SelectedIndex)
        Try
            row.BeginEdit()
            row("name") = txtName.Text.Trim
            row("mobile_number") = txtMobileNumber.Text.Trim
            row.EndEdit()
            dsPhoneBook.AcceptChanges()
            FillContacts()
        Catch ex As Exception
            row.CancelEdit()
            ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub btnDeleteContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteContact.Click
        If lstGroups.SelectedIndex < 0 Then
            ShowMessage("Please Select Group")
            Return
        End If
        If lstContacts.SelectedIndex < 0 Then
            ShowMessage("Please Select Contact")
            Return
        End If
        Try
            dsPhoneBook.Tables("group_mst").Rows(lstGroups.SelectedIndex).GetChildRows("GroupsToMnumbers")(lstContacts.SelectedIndex).Delete()
            dsPhoneBook.AcceptChanges()
            txtName.Text = ""
            txtMobileNumber.Text = ""
            FillContacts()
        Catch ex As Exception
            dsPhoneBook.RejectChanges()
            ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            dsPhoneBook.WriteXml(Application.StartupPath & "/" & HttpUtility.UrlEncode(gstrSelvaLiaUserName) & "SelvaLia.xml")
            ShowMessage("Phone Book Saved Successfully")
        Catch ex As Exception
            ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub ShowMessage(ByVal str As String)
        frmValreRiaAlert.rchAlert.Text = str
        frmValreRiaAlert.btnCancel.Visible = False
        frmValreRiaAlert.ShowDialog()
        frmValreRiaAlert.Close()
    End Sub
End Class
