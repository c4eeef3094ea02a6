Imports System.Web

Public Class frmSendSMS

    Private Sub txtSndmsg_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSndmsg.TextChanged
        labmsgcount.Text = txtSndmsg.TextLength
    End Sub

    Private Sub But_Submit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles But_Submit.Click
        Dim xmlhttpClass As ClsPostInfo
        Dim strMessage As String
        Dim strParams As String
        Dim shtPacketLength As Integer
        Dim strResponse1 As String = ""
        strParams = ""

        Try
            If Trim(txtSndNum.Text) = "" Then
                txtSndNum.Focus()
                ShowMessage("Please enter mobile number(s)")
                Exit Sub
            End If

            shtPacketLength = MNOSLENGTH(txtSndNum.Text.Trim())

            If shtPacketLength <> 0 Then
                txtSndNum.Focus()
                If shtPacketLength = 1 Then
                    frmValreRiaAlert.rchAlert.Text = "Mobile Number Should Not be less than 10 digits"
                ElseIf shtPacketLength = 2 Then
                    frmValreRiaAlert.rchAlert.Text = "Enter Valid Numeric Mobile Number"
                End If
                frmValreRiaAlert.ShowDialog()
                frmValreRiaAlert.Close()
                Exit Sub
            End If

            If Trim(txtSndmsg.Text) = "" Then
                txtSndmsg.Focus()
                ShowMessage("Please enter message")
                Exit Sub
            End If

            strMessage = Trim(txtSndmsg.Text.Trim())
            ' Up to 160 characters sends directly, 161 to 460 asks for confirmation as a long SMS,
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
            strParams = "UserName=" + HttpUtility.UrlEncode(gstrSelvaLiaUserName) + "&password=" + HttpUtility.UrlEncode(gstrSelvaLiaUserPasswd)

            If chk_distinct.Checked = True Then
                Dim validator As New getDistinctNos
                txtSndNum.Text = validator.DistinctNumbersString(txtSndNum.Text.Trim())
            End If

            strParams = strParams + "&To=" + HttpUtility.UrlEncode(txtSndNum.Text.Trim()) + _
                                            "&message=" + HttpUtility.UrlEncode(strMessage)

            xmlhttpClass = New ClsPostInfo(gstrServerIp, gstrServerPort)
            strResponse1 = xmlhttpClass.PostInfo("SMS_compose_v1.asp", strParams)
            ShowMessage(SendReplyText(strResponse1, txtSndNum.Text, "Sent"))

        Catch ex As Exception
            ShowMessage(ex.Message)

        Finally
            Me.Cursor = Cursors.Default
            xmlhttpClass = Nothing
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
