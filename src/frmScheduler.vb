Imports System.Web

Public Class frmScheduler

    Private Sub txtMessage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMessage.TextChanged
        lblCount.Text = txtMessage.TextLength
    End Sub

    Private Sub btnSchedule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSchedule.Click
        Dim xmlhttpClass As ClsPostInfo
        Dim strMessage As String
        Dim strParams As String
        Dim shtPacketLength As Integer
        Dim strResponse1 As String = ""
        strParams = ""

        Try
            If Trim(txt_to.Text) = "" Then
                txt_to.Focus()
                ShowMessage("Please enter mobile number(s)")
                Exit Sub
            End If

            shtPacketLength = MNOSLENGTH(txt_to.Text.Trim())

            If shtPacketLength <> 0 Then
                txt_to.Focus()
                If shtPacketLength = 1 Then
                    frmValreRiaAlert.rchAlert.Text = "Mobile Number Should Not be less than 10 digits"
                ElseIf shtPacketLength = 2 Then
                    frmValreRiaAlert.rchAlert.Text = "Enter Valid Numeric Mobile Number"
                End If
                frmValreRiaAlert.ShowDialog()
                frmValreRiaAlert.Close()
                Exit Sub
            End If

            If Trim(txtMessage.Text) = "" Then
                txtMessage.Focus()
                ShowMessage("Please enter message")
                Exit Sub
            End If

            strMessage = Trim(txtMessage.Text.Trim())
            ' Up to 160 characters goes directly, 161 to 460 asks for confirmation as a long SMS,
            ' and more than 460 is refused.
            If Len(strMessage) > 160 And Len(strMessage) <= 460 Then
                frmValreRiaAlert.rchAlert.Text = "SMS Message Contains More Than 160 Characters , You want to send Long SMS"
                frmValreRiaAlert.btnCancel.Visible = True
                frmValreRiaAlert.btnCancel.Text = "No"
                frmValreRiaAlert.btnOk.Text = "Yes"
                frmValreRiaAlert.btnOk.DialogResult = System.Windows.Forms.DialogResult.Yes
                frmValreRiaAlert.btnCancel.DialogResult = System.Windows.Forms.DialogResult.No
                If frmValreRiaAlert.ShowDialog() <> System.Windows.Forms.DialogResult.Yes Then
                    frmValreRiaAlert.Close()
                    Exit Sub
                End If
            ElseIf Len(strMessage) > 460 Then
                ShowMessage("SMS Message Contains More Than 460 Characters ")
                Exit Sub
            End If
            frmValreRiaAlert.btnCancel.Text = "Cancel"
            frmValreRiaAlert.btnOk.Text = "OK"

            Me.Cursor = Cursors.WaitCursor
            strParams = "UserName=" + HttpUtility.UrlEncode(gstrSelvaLiaUserName) + _
                        "&password=" + HttpUtility.UrlEncode(gstrSelvaLiaUserPasswd) + _
                        "&To=" + HttpUtility.UrlEncode(txt_to.Text.Trim()) + _
                        "&message=" + HttpUtility.UrlEncode(strMessage) + _
                        "&ScheduleTime=" + HttpUtility.UrlEncode(dtpSchedule.Value.ToString("yyyy-MM-dd HH:mm"))

            xmlhttpClass = New ClsPostInfo(gstrServerIp, gstrServerPort)
            strResponse1 = xmlhttpClass.PostInfo("SMS_Scheduler.asp", strParams)
            ShowMessage(SendReplyText(strResponse1, txt_to.Text, "Scheduled"))

        Catch ex As Exception
            ShowMessage(ex.Message)

        Finally
            Me.Cursor = Cursors.Default
            xmlhttpClass = Nothing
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
