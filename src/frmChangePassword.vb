' Handles a change-password form: it checks the typed passwords locally, posts the change to the
' server, and reads the reply. On success it updates the password held in memory and, when they
' matched, the saved settings. The click handler runs in a fixed order: local checks, an
' URL-encoded post, transport error strings, an <ERROR> reply, the wrapper check, then either a
' <Login> failure code or a numeric status that a second Select acts on. Every outcome is shown
' through the modal alert in ShowMessage.
Imports System.Web

Public Class frmChangePassword

    ''' <summary>
    ''' Only the two new-password boxes are cleared; the current-password box keeps its text.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtpasswd.Text = ""
        txtcnfPasswd.Text = ""
    End Sub

    Private Sub btnChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange.Click
        Dim mysett As New My.MySettings()
        Dim objPostInfo As ClsPostInfo
        Dim strPostData As String = ""
        Dim strResultData As String = ""

        Try
            If String.IsNullOrEmpty(txtpasswd.Text) Then
                ShowMessage("Please Enter New Password")
                txtpasswd.Focus()
                Exit Sub
            End If
            ' The two new-password boxes are compared before trimming, so "abc " and "abc" do not
            ' match, though the trimmed value is what gets sent.
            If Not String.Equals(txtpasswd.Text, txtcnfPasswd.Text) Then
                ShowMessage("Your New Passwords Did Not Match.")
                txtpasswd.Focus()
                Exit Sub
            End If
            ' The trimmed current password must equal the stored one, so the credentials posted
            ' below are the stored values, which match what the user typed.
            If Not String.Equals(txtCurrPasswd.Text.Trim, gstrSelvaLiaUserPasswd) Then
                ShowMessage("Please Check Your Current Password")
                txtCurrPasswd.Focus()
                Exit Sub
            End If


            objPostInfo = New ClsPostInfo(gstrServerIp, gstrServerPort)
            strPostData = "username=" & HttpUtility.UrlEncode(gstrSelvaLiaUserName) & "&password=" & HttpUtility.UrlEncode(gstrSelvaLiaUserPasswd) & _
                "&chpassword=" & HttpUtility.UrlEncode(txtpasswd.Text.Trim)


            ' Transport failures come back as fixed strings rather than exceptions, which is why
            ' the first Select matches them by exact text.
            strResultData = objPostInfo.PostInfo("changepasswordV2.asp", strPostData)

            Select Case strResultData
                Case "Request Timed Out", "Page Cannot Be Found", "Error connecting to Site"
                    ShowMessage(strResultData)
                    Exit Sub
                Case Else
                    'Parse The Xml Here and change the Error Code to Its Corresponding Message
                    If strResultData.StartsWith("<ERROR>") Then
                        strResultData = strResultData.Replace("<ERROR>", "")
                        strResultData = strResultData.Replace("</ERROR>", "")
                        ShowMessage(strResultData)
                        Exit Sub
                    End If
                    ' The reply must be wrapped in <SelvaLia> and </SelvaLia>. Anything else is
                    ' rejected before it is parsed.
                    If strResultData.StartsWith("<SelvaLia>") = False Or _
                      strResultData.EndsWith("</SelvaLia>") = False Then
                        ShowMessage("Invalid Data Received.Please Try Later")
                        Exit Sub
                    End If
                    ' Example: "<SelvaLia><Login>3</Login></SelvaLia>" becomes "<Login>3</Login>",
                    ' then "3", which shows "Invalid Password".
                    strResultData = strResultData.Replace("<SelvaLia>", "")
                    strResultData = strResultData.Replace("</SelvaLia>", "")
                    strResultData = strResultData.Trim()
                    If strResultData.StartsWith("<Login>") Then
                        strResultData = strResultData.Replace("<Login>", "")
                        strResultData = strResultData.Replace("</Login>", "")
                        ' Text that is not a number makes CInt throw, and the Catch below shows
                        ' that exception's message.
                        Dim nResultData As Integer = CInt(strResultData)
                        If nResultData = 2 Then  'Username is not Exists
                            ShowMessage("Invalid UserName")
                            Exit Sub
                        ElseIf nResultData = 3 Then  'User entered Wrong Password
                            ShowMessage("Invalid Password")
                            Exit Sub
                        ElseIf nResultData = 110 Then 'User is Blocked
                            ShowMessage("Account Blocked")
                            Exit Sub
                        ElseIf nResultData = 6 Then
                            ShowMessage("Invalid Installation.Please Contact ValreRia")
                            Exit Sub
                        Else
                            ShowMessage("Cannot Proceed.Please Try Later")
                            Exit Sub
                        End If
                    Else
                        ' A reply with no <Login> tag is treated as a numeric status; "007"
                        ' becomes "7", and non-numeric text throws.
                        strResultData = CStr(CInt(strResultData))
                    End If
            End Select

            ' The normalized status string is compared with integer cases, so "0" means success
            ' and "-1" means refusal.
            Select Case strResultData
                Case 0
                    ' The trimmed password is kept, as the server got it.
                    gstrSelvaLiaUserPasswd = txtpasswd.Text.Trim
                    ' The saved setting is changed only when it held the old password, so a
                    ' setting that already differed stays as it was.
                    If String.Equals(txtCurrPasswd.Text.Trim, mysett.SMSCPassword) Then
                        mysett.SMSCPassword = txtpasswd.Text.Trim
                        mysett.Save()
                    End If
                    ShowMessage("Password Changed Successfully")
                    Me.Close()
                Case -1
                    ShowMessage("Cannot Change Password")
                Case Else 'Different Value is returned.
                    ShowMessage("Temporary Problem Encountered On Login")
            End Select
        Catch ex As Exception
            ShowMessage(ex.Message)

        Finally
            mysett = Nothing
            objPostInfo = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' The shared default instance of the alert form is reused for every message, with its cancel
    ''' button hidden. Close runs only after the modal dialog returns.
    ''' </summary>
    Private Sub ShowMessage(ByVal str As String)
        frmValreRiaAlert.rchAlert.Text = str
        frmValreRiaAlert.btnCancel.Visible = False
        frmValreRiaAlert.ShowDialog()
        frmValreRiaAlert.Close()
    End Sub
End Class
