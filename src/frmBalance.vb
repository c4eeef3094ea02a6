' Shows the user's credit balance, expiry date and purchase history when the form loads.
' Credentials and settings IDs are posted to the server, and the reply is checked for transport
' errors, the <SelvaLia> wrapper and a <Login> error code before LoadData parses it into a label
' and a grid. ShowMessage reports every failure through the shared alert form. The buy link opens
' the registered HTML handler on a purchase page.
Imports Microsoft.Win32
Imports System.Web

Public Class frmBalance

    Private Sub frmBalance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim strPostString As String = ""
        Dim strResponse As String = ""
        Dim mysetting As My.MySettings
        mysetting = New My.MySettings
        ' Each value is URL-encoded so characters such as & or = in a password cannot split the
        ' form fields.
        strPostString = "UserName=" & HttpUtility.UrlEncode(gstrSelvaLiaUserName) & _
                        "&Password=" & HttpUtility.UrlEncode(gstrSelvaLiaUserPasswd) & _
                        "&auth_id=" & HttpUtility.UrlEncode(mysetting.AuthID) & _
                        "&installId=" & HttpUtility.UrlEncode(mysetting.InstallId)
        Dim objPostInfo As New ClsPostInfo(gstrServerIp, gstrServerPort)
        strResponse = objPostInfo.PostInfo("BalanceCreditsInfoV2.asp", strPostString)
        Select Case strResponse
            Case "Request Timed Out"
            Case "Page Cannot Be Found"
            Case "Error connecting to Site"
                ShowMessage(strResponse)
                Return
            Case Else
                ' Server-side failures come back as text beginning with <ERROR> rather than as the
                ' wrapped payload.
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
            ' A <Login> element replaces the data entirely and holds only a numeric status code,
            ' so what remains after stripping the tags is parsed with CInt.
            If strResponse.Contains("<Login>") Then
                strResponse = strResponse.Replace("<Login>", "")
                strResponse = strResponse.Replace("</Login>", "")
                Select Case CInt(strResponse)
                    Case 2
                        ShowMessage("Invalid UserName")
                    Case 3
                        ShowMessage("Invalid Password")
                    Case 110
                        ShowMessage("Account Blocked")
                    Case 6
                        ShowMessage("Invalid Installation.Please Contact ValreRia")
                    Case Else
                        ShowMessage("Cannot Proceed.Please Try Later")
                End Select
            Else
                LoadData(strResponse)
                objPostInfo = Nothing
                mysetting = Nothing
            End If
        End If
    End Sub

    ''' <summary>
    ''' Takes the unwrapped reply and reads each element by locating its opening and closing tags.
    ''' </summary>
    Private Sub LoadData(ByVal str As String)
        Dim p As Short
        Dim q As Short
        Dim strBalance As String = ""
        Dim strPurchaseHistory As String()
        Dim vTemp As String()
        Dim dtPurchase As New DataTable
        Dim dgCount As Integer = 0
        Dim strTemp As String = ""
        ' Adding the opening tag's length skips past it; for "<Balance>50</Balance>", p is 9 and q
        ' is 11, so Substring returns "50".
        p = str.IndexOf("<Balance>") + 9
        q = str.IndexOf("</Balance>")
        strBalance = str.Substring(p, q - p)
        lblBalance.Text = "Balance Credits In Your Account are "
        lblBalance.Text = lblBalance.Text & strBalance & vbCrLf

        p = str.IndexOf("<Expiry>") + 8
        q = str.IndexOf("</Expiry>")
        lblBalance.Text = lblBalance.Text & vbCrLf & "Credits Are Valid Till " & str.Substring(p, q - p)

        p = str.IndexOf("<PurchaseHistory>") + 17
        q = str.IndexOf("</PurchaseHistory>")

        strTemp = str.Substring(p, q - p)
        strPurchaseHistory = Split(strTemp, "VbCrlf")

        ' The first history record is the header, and its comma-separated names become the table
        ' columns.
        vTemp = Split(strPurchaseHistory(0), ",")

        For dgCount = 0 To UBound(vTemp)
            dtPurchase.Columns.Add(vTemp(dgCount))
        Next
        For dgCount = 1 To UBound(strPurchaseHistory)
            vTemp = Split(strPurchaseHistory(dgCount), ",")
            ' Within the second field, Chr(127) stands for a line break and Chr(128) for a comma,
            ' restored only after the comma split so they cannot create extra columns.
            vTemp(1) = Replace(Replace(vTemp(1), Chr(127), vbCrLf), Chr(128), ",")
            dtPurchase.Rows.Add(vTemp)
        Next
        dgvPurchaseHistory.DataSource = dtPurchase
        dgvPurchaseHistory.Refresh()
        dgvPurchaseHistory.DataBindings.Clear()
        dtPurchase = Nothing
    End Sub

    ''' <summary>
    ''' Reuses the default instance of the alert form modally with its cancel button hidden, so only
    ''' one message is shown at a time.
    ''' </summary>
    Private Sub ShowMessage(ByVal str As String)
        frmValreRiaAlert.rchAlert.Text = str
        frmValreRiaAlert.btnCancel.Visible = False
        frmValreRiaAlert.ShowDialog()
        frmValreRiaAlert.Close()
    End Sub

    Private Sub LinkBuy_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkBuy.LinkClicked
        Dim strBrowserPath As String
        Dim skey As RegistryKey
        Dim sstr As String
        ' The default value of this key is the command line of the handler for HTML files.
        skey = Registry.ClassesRoot.OpenSubKey("htmlfile\shell\open\command", False)
        sstr = DirectCast(skey.GetValue(Nothing, Nothing), String)
        Dim c() As Char = {""""c}
        ' Splitting on double quotes takes the text inside the first pair, so "\"C:\b.exe\" -x"
        ' yields C:\b.exe.
        strBrowserPath = sstr.Split(c)(1)

        launchBrowser(strBrowserPath, "http://www.textcredits.example/BuyCredits.asp")

    End Sub


    Private Sub launchBrowser(ByVal browser As String, ByVal url As String)
        Try
            System.Diagnostics.Process.Start(browser, url)
        Catch ex As Exception
            ' A failed launch is reported in a message box instead of escaping the click handler.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
