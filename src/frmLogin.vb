Imports System.Web

Public Class frmLogin

    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim mysetting As New My.MySettings
        If Not String.IsNullOrEmpty(mysetting.SMSCUserName) Then
            txtUserName.Text = mysetting.SMSCUserName
        End If
        If Not String.IsNullOrEmpty(mysetting.SMSCPassword) Then
            txtPassword.Text = mysetting.SMSCPassword
            chkRemember.Checked = True
        End If
        mysetting = Nothing
    End Sub

    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        Dim strUserName As String = txtUserName.Text.Trim
        Dim strPassword As String = txtPassword.Text
        Dim strPostString As String = ""
        Dim strResponse As String = ""
        Dim bLoggedIn As Boolean = False

        If String.IsNullOrEmpty(strUserName) Then
            ShowMessage("Please Enter User Name")
            txtUserName.Focus()
            Exit Sub
        End If
        If String.IsNullOrEmpty(strPassword) Then
            ShowMessage("Please Enter Password")
            txtPassword.Focus()
            Exit Sub
        End If

        Try
            Me.Cursor = Cursors.WaitCursor
            getserveripport()
            strPostString = "UserName=" & HttpUtility.UrlEncode(strUserName) & _
                            "&password=" & HttpUtility.UrlEncode(strPassword)
            Dim objPostInfo As New ClsPostInfo(gstrServerIp, gstrServerPort)
            strResponse = objPostInfo.PostInfo("loginV2.asp", strPostString)
            objPostInfo = Nothing
            ' VB cases do not fall through, so these two texts skip the message here and are reported
            ' as invalid data by the tag check below.
            Select Case strResponse
                Case "Request Timed Out"
                Case "Page Cannot Be Found"
                Case "Error connecting to Site"
                    ShowMessage(strResponse)
                    Return
                Case Else
                    If strResponse.StartsWith("<ERROR>") Then
                        ShowMessage(strResponse)
                        Return
                    End If
            End Select
            If Not (strResponse.StartsWith("<SelvaLia>") And strResponse.EndsWith("</SelvaLia>")) Then
                ShowMessage("Invalid Data Received")
            Else
                strResponse = strResponse.Replace("<SelvaLia>", "")
                strResponse = strResponse.Replace("</SelvaLia>", "")
                If strResponse.Contains("<Login>") Then
                    strResponse = strResponse.Replace("<Login>", "")
                    strResponse = strResponse.Replace("</Login>", "")
                    ' CInt throws if the login body is not numeric.
                    If CInt(strResponse) = 0 Then
                        bLoggedIn = True
                    Else
                        ShowMessage(LoginErrorText(CInt(strResponse)))
                    End If
                Else
                    ShowMessage("Cannot Proceed.Please Try Later")
                End If
            End If
        Finally
            Me.Cursor = Cursors.Default
        End Try

        If bLoggedIn Then
            SetUserNamePassword(strUserName, strPassword)
            Dim mysetting As New My.MySettings
            With mysetting
                If chkRemember.Checked Then
                    .SMSCUserName = strUserName
                    .SMSCPassword = strPassword
                Else
                    .SMSCUserName = ""
                    .SMSCPassword = ""
                End If
                .Save()
            End With
            mysetting = Nothing
            Me.Hide()
            ' Closing the main form ends the program. It is not shown as a dialog: under Mono an
            ' Application.Exit inside a dialog's loop ends only that loop.
            AddHandler FrmSelvaLia.FormClosed, Sub() Me.Close()
            FrmSelvaLia.Show()
        End If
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
