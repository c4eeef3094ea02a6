Imports System.Web

Public Class frmScheduler

    Private Sub txtMessage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMessage.TextChanged
        lblCount.Text = txtMessage.TextLength
    End Sub

    Private Sub btnSchedule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchedule.Click
        Dim objPostInfo As ClsPostInfo
        Dim strMessage As String
        Dim strParams As String
        Dim strResponse1 As String = ""
        strParams = ""

        Try
            If Not ConfirmSend(txt_to, txtMessage) Then Exit Sub
            strMessage = Trim(txtMessage.Text)

            Me.Cursor = Cursors.WaitCursor
            strParams = "UserName=" + HttpUtility.UrlEncode(gstrSelvaLiaUserName) + _
                        "&password=" + HttpUtility.UrlEncode(gstrSelvaLiaUserPasswd) + _
                        "&To=" + HttpUtility.UrlEncode(txt_to.Text.Trim()) + _
                        "&message=" + HttpUtility.UrlEncode(strMessage) + _
                        "&ScheduleTime=" + HttpUtility.UrlEncode(dtpSchedule.Value.ToString("yyyy-MM-dd HH:mm"))

            objPostInfo = New ClsPostInfo(gstrServerIp, gstrServerPort)
            strResponse1 = objPostInfo.PostInfo("SMS_Scheduler.asp", strParams)
            ShowMessage(SendReplyText(strResponse1, txt_to.Text, "Scheduled"))

        Catch ex As Exception
            ShowMessage(ex.Message)

        Finally
            Me.Cursor = Cursors.Default
            objPostInfo = Nothing
        End Try
    End Sub

    Private Sub pbPhoneBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbPhoneBook.Click
        gboolschedulerSMS = True
        Frmtreeview.ShowDialog()
        Frmtreeview.Close()
        gboolschedulerSMS = False
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub ShowMessage(ByVal str As String)
        frmValreRiaAlert.rchAlert.Text = str
        frmValreRiaAlert.btnCancel.Visible = False
        frmValreRiaAlert.ShowDialog()
        frmValreRiaAlert.Close()
    End Sub
End Class
