Imports System.Web

Public Class frmSendSMS

    Private Sub txtSndmsg_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSndmsg.TextChanged
        labmsgcount.Text = txtSndmsg.TextLength
    End Sub

    Private Sub But_Submit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles But_Submit.Click
        Dim objPostInfo As ClsPostInfo
        Dim strMessage As String
        Dim strParams As String
        Dim strResponse1 As String = ""
        strParams = ""

        Try
            If Not ConfirmSend(txtSndNum, txtSndmsg) Then Exit Sub
            strMessage = Trim(txtSndmsg.Text)

            Me.Cursor = Cursors.WaitCursor
            strParams = "UserName=" + HttpUtility.UrlEncode(gstrSelvaLiaUserName) + "&password=" + HttpUtility.UrlEncode(gstrSelvaLiaUserPasswd)

            If chk_distinct.Checked = True Then
                Dim objgetDistinct As New getDistinctNos
                txtSndNum.Text = objgetDistinct.DistinctNumbersString(txtSndNum.Text.Trim())
            End If

            strParams = strParams + "&To=" + HttpUtility.UrlEncode(txtSndNum.Text.Trim()) + _
                                            "&message=" + HttpUtility.UrlEncode(strMessage)

            objPostInfo = New ClsPostInfo(gstrServerIp, gstrServerPort)
            strResponse1 = objPostInfo.PostInfo("SMS_compose_v1.asp", strParams)
            ShowMessage(SendReplyText(strResponse1, txtSndNum.Text, "Sent"))

        Catch ex As Exception
            ShowMessage(ex.Message)

        Finally
            Me.Cursor = Cursors.Default
            objPostInfo = Nothing
        End Try
    End Sub

    Private Sub PBPhoneBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBPhoneBook.Click
        gboolSendSMS = True
        Frmtreeview.ShowDialog()
        Frmtreeview.Close()
        gboolSendSMS = False
    End Sub

    Private Sub btnMsgclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMsgclear.Click
        txtSndmsg.Clear()
        txtSndNum.Clear()
    End Sub

    Private Sub But_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles But_Cancel.Click
        Me.Close()
    End Sub

    Private Sub ShowMessage(ByVal str As String)
        frmValreRiaAlert.rchAlert.Text = str
        frmValreRiaAlert.btnCancel.Visible = False
        frmValreRiaAlert.ShowDialog()
        frmValreRiaAlert.Close()
    End Sub
End Class
