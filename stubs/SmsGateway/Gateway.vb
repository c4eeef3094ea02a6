' Stand-in for the SMS gateway at www.selvalia.com/SMS_Desktop/ used for running and testing the client on this machine.
Imports System.Globalization

Public Class SentMessage
    Public Number, Text, Time, Status, Type As String
End Class

Public Class Gateway

    Private Class Account
        Public Password As String
        Public Credits As Integer
        Public Expiry As Nullable(Of Date)
        Public Purchases As New List(Of String())
        Public Sent As New List(Of SentMessage)
        Public Templates As New Dictionary(Of String, String)
    End Class

    Private ReadOnly objLock As New Object
    Private ReadOnly dicAccounts As New Dictionary(Of String, Account)
    Private ReadOnly intPort As Integer
    Private intRequests As Integer
    Private objListener As HttpListener

    Public Sub New(ByVal port As Integer)
        intPort = port
    End Sub

    Public Sub Start()
        objListener = New HttpListener
        objListener.Prefixes.Add("http://+:" & intPort & "/")
        objListener.Start()
        Dim objThread As New Thread(AddressOf Listen)
        objThread.IsBackground = True
        objThread.Start(objListener)
    End Sub

    Public Sub [Stop]()
        objListener.Close()
    End Sub

    Public Sub AddAccount(ByVal user As String, ByVal password As String)
        SyncLock objLock
            dicAccounts(user) = New Account With {.Password = password}
        End SyncLock
    End Sub

    Public Sub AddCredits(ByVal user As String, ByVal credits As Integer, ByVal expiry As Date)
        SyncLock objLock
            Dim objAccount As Account = dicAccounts(user)
            objAccount.Credits += credits
            objAccount.Expiry = expiry
            objAccount.Purchases.Add(New String() {Date.Today.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture), "Credits purchased", CStr(credits)})
        End SyncLock
    End Sub

    Public Function Balance(ByVal user As String) As Integer
        SyncLock objLock
            Return dicAccounts(user).Credits
        End SyncLock
    End Function

    Public Function SentLog(ByVal user As String) As List(Of SentMessage)
        SyncLock objLock
            Return New List(Of SentMessage)(dicAccounts(user).Sent)
        End SyncLock
    End Function

    Public Function Templates(ByVal user As String) As Dictionary(Of String, String)
        SyncLock objLock
            Return New Dictionary(Of String, String)(dicAccounts(user).Templates)
        End SyncLock
    End Function

    Public ReadOnly Property RequestCount As Integer
        Get
            SyncLock objLock
                Return intRequests
            End SyncLock
        End Get
    End Property

    Private Sub Listen(ByVal objState As Object)
        Dim objHttp As HttpListener = objState
        While True
            Dim objContext As HttpListenerContext
            Try
                objContext = objHttp.GetContext()
            Catch
                Exit Sub
            End Try
            Try
                HandleRequest(objContext)
            Catch
                objContext.Response.Abort()
            End Try
        End While
    End Sub

    Private Sub HandleRequest(ByVal objContext As HttpListenerContext)
        Dim strBody As String = New StreamReader(objContext.Request.InputStream, Encoding.UTF8).ReadToEnd()
        Dim strPath As String = objContext.Request.Url.AbsolutePath
        Dim strPage As String = strPath.Substring(strPath.LastIndexOf("/") + 1).ToLowerInvariant()
        Dim strReply As String
        SyncLock objLock
            intRequests += 1
            strReply = Reply(strPage, HttpUtility.ParseQueryString(strBody))
        End SyncLock
        Dim bytReply() As Byte = Encoding.UTF8.GetBytes(If(strReply, ""))
        objContext.Response.StatusCode = If(strReply Is Nothing, 404, 200)
        objContext.Response.ContentType = "text/html; charset=utf-8"
        ' A chunked reply lets Mono's HttpWebRequest free its connection once the body is read,
        ' even though the client never closes the response.
        objContext.Response.SendChunked = True
        If bytReply.Length > 0 Then objContext.Response.OutputStream.Write(bytReply, 0, bytReply.Length)
        objContext.Response.Close()
    End Sub

    ' Returns Nothing for a page the gateway does not have.
    Private Function Reply(ByVal strPage As String, ByVal f As Specialized.NameValueCollection) As String
        Select Case strPage
            Case "loginv2.asp", "sms_compose_v1.asp", "sms_scheduler.asp", "sms_composeexcel_v1.asp", _
                 "displayv2.asp", "balancecreditsinfov2.asp", "changepasswordv2.asp", "saveusermessageexcel07.asp"
            Case Else
                Return Nothing
        End Select

        Dim strUser As String = If(f("UserName"), f("User"))
        Dim strPassword As String = If(f("password"), f("passwd"))
        Dim intLogin As Integer = 0
        If strUser Is Nothing OrElse Not dicAccounts.ContainsKey(strUser) Then
            intLogin = 2
        ElseIf dicAccounts(strUser).Password <> strPassword Then
            intLogin = 3
        End If
        If intLogin <> 0 Then
            If strPage = "saveusermessageexcel07.asp" Then Return "00" & intLogin
            Return "<SelvaLia><Login>" & intLogin & "</Login></SelvaLia>"
        End If
        Dim objAccount As Account = dicAccounts(strUser)

        Select Case strPage
            Case "loginv2.asp"
                Return "<SelvaLia><Login>0</Login></SelvaLia>"
            Case "displayv2.asp"
                Return SentPage(objAccount)
            Case "balancecreditsinfov2.asp"
                Return BalancePage(objAccount)
            Case "changepasswordv2.asp"
                If Trim(f("chpassword")) = "" Then Return "<SelvaLia>-1</SelvaLia>"
                objAccount.Password = f("chpassword")
                Return "<SelvaLia>0</SelvaLia>"
            Case "saveusermessageexcel07.asp"
                Return TemplatePage(objAccount, f)
            Case Else
                Return SendPage(objAccount, strPage, f)
        End Select
    End Function

    Private Function SendPage(ByVal objAccount As Account, ByVal strPage As String, ByVal f As Specialized.NameValueCollection) As String
        Dim blnExcel As Boolean = (strPage = "sms_composeexcel_v1.asp")
        Dim blnHex As Boolean
        If blnExcel Then
            blnHex = (UCase(f("Mode")) = "OLX")
        Else
            blnHex = (UCase(f("MTYPE")) = "OL")
        End If
        Dim strStatus As String = "Sent"
        Dim strTime As String = Now.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        If strPage = "sms_scheduler.asp" Then
            strStatus = "Scheduled"
            strTime = f("ScheduleTime")
        End If
        Dim strRows() As String = {}
        If blnExcel AndAlso Not String.IsNullOrEmpty(f("celldata_new")) Then
            strRows = Split(f("celldata_new"), "SMSC_CHAR(127)")
        End If

        Dim lstMessages As New List(Of SentMessage)
        Dim strNumbers() As String = Split(f("To"), ",")
        For i As Integer = 0 To UBound(strNumbers)
            Dim strText As String = If(f("message"), "")
            If i <= UBound(strRows) Then
                For Each strField As String In Split(strRows(i), "SMSC_CHAR(2)")
                    Dim strParts() As String = Split(strField, "SMSC_CHAR(1)")
                    If UBound(strParts) >= 1 AndAlso strText <> "" Then
                        strText = Replace(strText, "#" & strParts(0) & "#", strParts(1).Replace(Chr(127), ","c), 1, -1, CompareMethod.Text)
                    End If
                Next
            End If
            If blnHex Then strText = FromHex(strText)
            lstMessages.Add(New SentMessage With {.Number = Trim(strNumbers(i)), .Text = strText, .Time = strTime, _
                                                  .Status = strStatus, .Type = If(blnHex, "Unicode", "Text")})
        Next

        If objAccount.Expiry.HasValue AndAlso Date.Today > objAccount.Expiry.Value.Date Then Return "<SelvaLia>1</SelvaLia>"
        If objAccount.Credits <= 0 Then Return "<SelvaLia>3</SelvaLia>"
        If objAccount.Credits < lstMessages.Count Then Return "<SelvaLia>2</SelvaLia>"
        objAccount.Credits -= lstMessages.Count
        objAccount.Sent.AddRange(lstMessages)
        Return "<SelvaLia>0</SelvaLia>"
    End Function

    Private Function SentPage(ByVal objAccount As Account) As String
        If objAccount.Sent.Count = 0 Then Return "No Records Found"
        Dim sbReply As New StringBuilder("<SelvaLia>Mobile Number,Message,Time,Status,Type")
        For Each objMessage As SentMessage In objAccount.Sent
            Dim strMessage As String = ""
            If objMessage.Type = "Unicode" Then
                For Each c As Char In objMessage.Text
                    strMessage &= AscW(c) & ";"
                Next
            Else
                strMessage = Escape(objMessage.Text)
            End If
            sbReply.Append("VbCrlf" & objMessage.Number & "," & strMessage & "," & objMessage.Time & "," & objMessage.Status & "," & objMessage.Type)
        Next
        Return sbReply.Append("</SelvaLia>").ToString()
    End Function

    Private Function BalancePage(ByVal objAccount As Account) As String
        Dim strExpiry As String = ""
        If objAccount.Expiry.HasValue Then strExpiry = objAccount.Expiry.Value.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture)
        Dim sbReply As New StringBuilder("<SelvaLia><Balance>" & objAccount.Credits & "</Balance><Expiry>" & strExpiry & _
                                         "</Expiry><PurchaseHistory>Date,Description,Credits")
        For Each strPurchase As String() In objAccount.Purchases
            sbReply.Append("VbCrlf" & strPurchase(0) & "," & Escape(strPurchase(1)) & "," & strPurchase(2))
        Next
        Return sbReply.Append("</PurchaseHistory></SelvaLia>").ToString()
    End Function

    Private Function TemplatePage(ByVal objAccount As Account, ByVal f As Specialized.NameValueCollection) As String
        Dim strName As String = f("MsgName")
        If UCase(f("getMsg")) = "YES" Then
            Dim sbReply As New StringBuilder
            For Each kvTemplate As KeyValuePair(Of String, String) In objAccount.Templates
                sbReply.Append(kvTemplate.Key & "|msg_name|" & kvTemplate.Value & "|msg_text|")
            Next
            Return sbReply.ToString()
        ElseIf strName IsNot Nothing AndAlso UCase(f("delete")) = "Y" Then
            objAccount.Templates.Remove(strName)
            Return "Successfully Deleted!!!"
        ElseIf strName IsNot Nothing AndAlso f("SaveMsg") IsNot Nothing Then
            objAccount.Templates(strName) = f("SaveMsg")
            Return "Message Saved Successfully"
        End If
        Return ""
    End Function

    ' Line breaks travel as Chr(127) and commas as Chr(128), as the client reads them back.
    Private Function Escape(ByVal str As String) As String
        Return If(str, "").Replace(vbCrLf, CStr(Chr(127))).Replace(",", CStr(Chr(128)))
    End Function

    ' Four hex digits per UTF-16 code unit.
    Private Function FromHex(ByVal str As String) As String
        Dim sbText As New StringBuilder
        For i As Integer = 0 To str.Length - 4 Step 4
            sbText.Append(ChrW(Convert.ToInt32(str.Substring(i, 4), 16)))
        Next
        Return sbText.ToString()
    End Function

End Class
