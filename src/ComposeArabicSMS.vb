''' <summary>
''' Collects recipient numbers and a message, checks them, and posts them to the SMS page, reporting
''' every outcome through the shared alert dialog. The submit handler validates the inputs and
''' encodes each character as four hex digits, asking for confirmation when the message is long. It
''' optionally removes duplicate numbers, posts a form-encoded request, and then decodes the reply
''' in two stages: a first Select screens out transport errors, wrapper tags and login codes, and a
''' second Select maps the remaining status code to a message. The phone book button sets
''' gboolArabicSMS only while the phone book dialog is open.
''' </summary>
Public Class ComposeArabicSMS
    ''' <summary>
    ''' Holds the trimmed message text from the last submit; the hex payload is built from it.
    ''' </summary>
    Dim strmsg As String = ""
    Private Sub ComposeArabicSMS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtSndNum.Focus()
        ' Cleared on load so the phone book flag starts false whenever this form opens.
        gboolArabicSMS = False
    End Sub
    'To show the count of the characters entered when user enters the Arabic SMS message
    Private Sub txtSndmsg_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSndmsg.TextChanged
        ' Counts the raw, untrimmed text, so leading and trailing spaces show here but are not
        ' sent.
        labmsgcount.Text = txtSndmsg.TextLength
    End Sub
    Private Sub But_Submit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles But_Submit.Click
        Dim strInput As String
        Dim intNumberCheck As Integer
        Dim objPostInfo As ClsPostInfo
        Dim strInfo As String = ""
        Dim strHex As String
        Dim strMtype As String
        Dim strResponse As String
        ' A fresh settings instance, used only to read AuthID and InstallId for the request.
        Dim myApp As My.MySettings = New My.MySettings
        Dim i As Long
        Try
            If txtSndNum.Text.Trim = "" Then
                txtSndNum.Text = txtSndNum.Text.Trim()
                txtSndNum.Focus()
                ShowMessage("Enter the Mobile number")
                Exit Sub
            ElseIf txtSndmsg.Text.Trim = "" Then
                txtSndmsg.Text = Trim(txtSndmsg.Text)
                txtSndmsg.Focus()
                ShowMessage("Please enter the message to be sent")
                Exit Sub
            End If
            ' Codes are read as 0 valid, 1 too short and 2 non-numeric, matching the alert texts
            ' below.
            intNumberCheck = MNOSLENGTH(txtSndNum.Text.Trim)

            If intNumberCheck <> 0 Then
                txtSndNum.Focus()
                If intNumberCheck = 1 Then
                    frmValreRiaAlert.rchAlert.Text = "Mobile Number Should Not be less than 10 digits"
                ElseIf intNumberCheck = 2 Then
                    frmValreRiaAlert.rchAlert.Text = "Enter Valid Numeric Mobile Number"
                End If
                frmValreRiaAlert.ShowDialog()
                frmValreRiaAlert.Close()
                Exit Sub
            End If

            strmsg = txtSndmsg.Text.Trim
            strInput = ""
            'strMtype is Static for Arabic SMS
            strMtype = "OL"
            Dim tmpArray As Char() = strmsg.ToCharArray
            ' AscW gives the character's code, and the last four digits of the zero-padded hex
            ' keep it at exactly four digits, e.g. 'A' is 65, giving Hex "41", then "000041", then
            ' "0041".
            For i = 0 To tmpArray.Length - 1
                strHex = "0000" & Hex(AscW(tmpArray(i)))
                strInput += strHex.Substring(strHex.Length() - 4, 4)
            Next
            ' Four hex digits per character, so 280 digits is 70 characters; 71 characters (284
            ' digits) prompts, and 189 characters (756 digits) is refused.
            If Len(strInput) > 280 And Len(strInput) <= 755 Then
                frmValreRiaAlert.rchAlert.Text = "SMS Message Contains More Than 70 Characters , You want to send Long SMS"
                frmValreRiaAlert.btnCancel.Visible = True
                frmValreRiaAlert.btnCancel.Text = "No"
                frmValreRiaAlert.btnOk.Text = "Yes"
                frmValreRiaAlert.btnOk.DialogResult = Windows.Forms.DialogResult.Yes
                frmValreRiaAlert.btnCancel.DialogResult = Windows.Forms.DialogResult.No
                ' Only Yes goes on to send the long message; No and the close box (Cancel) abort.
                ' The prompt is closed either way, so the next alert opens with its own captions.
                If frmValreRiaAlert.ShowDialog <> Windows.Forms.DialogResult.Yes Then
                    frmValreRiaAlert.Close()
                    Exit Sub
                End If
                frmValreRiaAlert.Close()
            ElseIf Len(strInput) > 755 Then
                ShowMessage("SMS Message Contains More Than 188 Characters")
                Exit Sub

            End If
            'If Distinct Checkbox is checked, call getDistinctNos to avoid duplicate numbers being sent to 
            'SelvaLia web
            If chk_distinct.Checked Then
                Dim objgetDistinct As getDistinctNos
                objgetDistinct = New getDistinctNos
                ' The text box itself is overwritten, so both the posted To field and the success
                ' count use the de-duplicated list.
                txtSndNum.Text = objgetDistinct.DistinctNumbersString(txtSndNum.Text.Trim)
            End If
            ' The Finally block restores the default cursor, including on every early Exit Sub
            ' below.
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' The message field carries the hex string rather than the text, and each value is
            ' URL-encoded.
            strInfo = "UserName=" & System.Web.HttpUtility.UrlEncode(gstrSelvaLiaUserName) & "&" & _
                      "password=" & System.Web.HttpUtility.UrlEncode(gstrSelvaLiaUserPasswd) & "&" & _
                      "camefrom=" & "DS" & "&" & _
                      "MTYPE=" & System.Web.HttpUtility.UrlEncode(strMtype) & "&" & _
                      "auth_Id=" & System.Web.HttpUtility.UrlEncode(myApp.AuthID) & "&" & _
                      "installId=" & System.Web.HttpUtility.UrlEncode(myApp.InstallId) & "&" & _
                      "To=" & System.Web.HttpUtility.UrlEncode(txtSndNum.Text.Trim) & "&" & _
                      "message=" & System.Web.HttpUtility.UrlEncode(strInput)
            objPostInfo = New ClsPostInfo(gstrServerIp, gstrServerPort)
            strResponse = objPostInfo.PostInfo("SMS_Compose_v1.asp", strInfo)
            ' The first two go to the result Select below, which shows them.
            Select Case strResponse
                Case "Request Timed Out" ' This string value should be returned by all the web servers if they cant be reached
                Case "Page Cannot Be Found"
                    GoTo Label
                Case "Error connecting to Site"
                    ShowMessage(strResponse)
                    Exit Sub
                Case Else
                    If strResponse.StartsWith("<ERROR>") Then
                        ShowMessage(strResponse)
                        Exit Sub
                    End If

                    ' Trimming happens only after the <ERROR> check, so that check needs the reply
                    ' to start exactly with the tag.
                    strResponse = strResponse.Trim
                    If strResponse.StartsWith("You can send SMS") Then
                        ShowMessage(strResponse)
                        Exit Sub
                    ElseIf (strResponse.StartsWith("<SelvaLia>") = False) Or _
                           (strResponse.EndsWith("</SelvaLia>") = False) Then
                        ShowMessage("Invalid Data Received")
                        Exit Sub
                    Else
                        ' Replace removes every occurrence of the tags, not only the outer pair.
                        strResponse = strResponse.Replace("<SelvaLia>", "")
                        strResponse = strResponse.Replace("</SelvaLia>", "")
                    End If

                    If strResponse.StartsWith("<Login>") Then
                        strResponse = strResponse.Replace("<Login>", "")
                        strResponse = strResponse.Replace("</Login>", "")
                        ' Implicit conversion: a login body that is not a number throws and is
                        ' reported by the Catch block.
                        Dim errcode As Integer = strResponse
                        If errcode = 2 Then ' invalid username
                            ShowMessage("Invalid UserName")
                            Exit Sub
                        ElseIf errcode = 3 Then ' invalid password
                            ShowMessage("Invalid Password")
                            Exit Sub
                        ElseIf errcode = 110 Then ' invalid password is actually account blocked
                            ShowMessage("Account Blocked")
                            Exit Sub
                        ElseIf errcode = 6 Then ' invalid install id
                            ShowMessage("Invalid Installation.Please Contact SelvaLia")
                            Exit Sub
                        Else
                            ShowMessage("Cannot Proceed.Please Try Later")
                            Exit Sub
                        End If
                    Else
                        ' Round-trips through CInt, so a non-numeric body throws into the Catch,
                        ' and e.g. " 0" becomes "0" for the status Select.
                        strResponse = CInt(strResponse) ' this will distinguish the return response for sms
                    End If
            End Select
Label:
            Select Case strResponse
                Case "Request Timed Out", "Page Cannot Be Found"
                    ShowMessage(strResponse)
                ' The text is compared as a number against these codes; the two transport strings
                ' have already been matched above.
                Case 0
                    ' Counts recipients by commas, e.g. "a,b,c" gives UBound 2, so 3 messages are
                    ' reported.
                    ShowMessage(UBound(Split(Trim(txtSndNum.Text), ",", , vbBinaryCompare)) + 1 & " Message(s) Sent Successfully")
                Case 1
                    ShowMessage("Credits Expired")
                Case 2
                    ShowMessage("Total Credits Insufficient")
                Case 3
                    ShowMessage("No Balance")
                Case 420
                    ShowMessage("Internal Server Error")
                Case Else
                    ShowMessage("Temporary Problem Encountered")
            End Select

        Catch ex As Exception
            ' Also catches failed numeric conversions of the server reply.
            ShowMessage(ex.Message)
        Finally
            Me.Cursor = Cursors.Default
            myApp = Nothing
            objPostInfo = Nothing
        End Try
    End Sub

    Private Sub But_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles But_Cancel.Click
        ' Clears the global send flag before the form closes.
        gboolSendSMS = False
        Close()
    End Sub

    Private Sub PBPhoneBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PBPhoneBook.Click
        ' Set only while the phone book is open, so that it fills this form and no other.
        gboolArabicSMS = True
        Frmtreeview.ShowDialog()
        ' Close runs after the modal dialog returns, so the default instance is closed before the
        ' flag is reset.
        Frmtreeview.Close()
        gboolArabicSMS = False
    End Sub

    Private Sub btnMsgclear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMsgclear.Click
        txtSndmsg.Clear()
        txtSndNum.Clear()
    End Sub
    Private Sub ShowMessage(ByVal str As String)
        frmValreRiaAlert.rchAlert.Text = str
        ' Hides Cancel so the shared dialog shows only an OK button for plain notices.
        frmValreRiaAlert.btnCancel.Visible = False
        frmValreRiaAlert.ShowDialog()
        frmValreRiaAlert.Close()
    End Sub
End Class
