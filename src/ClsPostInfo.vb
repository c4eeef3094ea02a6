' Sends one HTTP request to a base address plus a page path and returns the reply body or a
' message text. The constructors build the base address, and PostInfo stores the page and data in
' fields, clears the reply, runs postdata on a worker thread and waits for it to end. postdata
' reads the proxy settings, chooses GET or POST, sends the request and writes its outcome to
' strReturnvalue, which PostInfo then returns. The fields are how the request and the reply pass
' between the two threads.
Imports System.Net
Imports System.IO
Imports Microsoft.VisualBasic.ControlChars
Imports System.Web.HttpUtility
Imports System.Runtime.InteropServices.Marshal
Imports System.Convert
Imports System.Threading

Public Class ClsPostInfo

    ''' <summary>
    ''' Request body set by PostInfo; when it is blank or only whitespace, postdata sends a GET with
    ''' no body.
    ''' </summary>
    Private strPostInfo As String = ""
    Private posturl As String = ""
    Private strPage As String = ""
    Private strReturnvalue As String = ""
    Private IsThreadKilled As Boolean = False

    Public Sub New(ByVal httpurl As String, ByVal httpport As String)
        If Not String.IsNullOrEmpty(httpurl) Then
            If httpurl.StartsWith("http://") Then
                posturl = httpurl
            Else
                posturl = "http://" + httpurl
            End If

            If Not String.IsNullOrEmpty(httpport) Then
                posturl = posturl + ":" + httpport
            End If

            posturl = posturl + "/SMS_Desktop/"
        End If
    End Sub

    ''' <summary>
    ''' Uses the address as given and only appends a trailing slash, so "h/api" becomes "h/api/" and
    ''' no scheme is added.
    ''' </summary>
    Public Sub New(ByVal httpurl As String)
        If Not String.IsNullOrEmpty(httpurl) Then
            posturl = httpurl
            If Not httpurl.EndsWith("/") Then
                posturl = posturl + "/"

            End If
        End If
    End Sub

    ''' <summary>
    ''' Blocks the caller, checking every 200 ms until the worker thread ends, then returns whatever
    ''' the worker stored. Each call starts from the base URL and an empty reply, so one instance
    ''' can post more than once.
    ''' </summary>
    Public Function PostInfo(ByVal strUrl As String, ByVal strPostData As String) As String
        strPage = strUrl
        strPostInfo = strPostData
        strReturnvalue = ""
        IsThreadKilled = False
        Dim objpostthread As New System.Threading.Thread(AddressOf postdata)
        objpostthread.Start()
        While IsThreadKilled = False
            Thread.Sleep(200)
            If Not objpostthread Is Nothing Then
                If Not objpostthread.IsAlive Then IsThreadKilled = True
            End If

        End While
        objpostthread = Nothing
        Return strReturnvalue
    End Function


    Private Sub postdata()
        ' The proxy settings are read again on each request, so a change to them applies to the
        ' next call.
        Dim SettingsObj As New My.MySettings()
        Dim proxyaddress As String = ""
        Dim proxyport As String = ""

        proxyaddress = SettingsObj.ProxyName
        proxyport = SettingsObj.ProxyPort

        Dim httpWebobj As HttpWebRequest  'Create the Http Web Request Object and flush it with Values
        Dim Webresponseobj As HttpWebResponse
        Try

            httpWebobj = WebRequest.Create(posturl + strPage)
            httpWebobj.ProtocolVersion = New Version(1, 1)
            httpWebobj.ContentType = "application/x-www-form-urlencoded"
            httpWebobj.ContentLength = strPostInfo.Length
            ' The system proxy is used only when both name and port are empty; if only the name is
            ' set, CInt("") throws, and the general catch returns that message inside ERROR tags.
            If String.IsNullOrEmpty(proxyaddress) And _
            String.IsNullOrEmpty(proxyport) Then
                httpWebobj.Proxy = WebRequest.GetSystemWebProxy()
            Else
                Dim HTTPProxy As New WebProxy(proxyaddress, CInt(proxyport))
                Dim ncred As New NetworkCredential With {.UserName = SettingsObj.ProxyUser, .Password = SettingsObj.ProxyPassword}
                HTTPProxy.Credentials = ncred
                httpWebobj.Proxy = HTTPProxy
                httpWebobj.MediaType = "text/html"
            End If


            ' Trim means a body such as "   " still gives a GET.
            If String.IsNullOrEmpty(strPostInfo.Trim()) Then
                httpWebobj.Method = "GET"
            Else
                httpWebobj.Method = "POST"
                Dim postStreamObj As New StreamWriter(httpWebobj.GetRequestStream())
                postStreamObj.Write(strPostInfo)
                postStreamObj.Close()

            End If

            'Get the Web Response
            Webresponseobj = httpWebobj.GetResponse()
            ' Status codes met here give plain messages without ERROR tags, unlike the exception
            ' paths below.
            If Webresponseobj.StatusCode = HttpStatusCode.RequestTimeout Then
                strReturnvalue = "Request Timed Out"
                Return

            End If
            If Webresponseobj.StatusCode = HttpStatusCode.NotFound Then
                strReturnvalue = "Page Cannot Be Found"
                Return
            End If

            If Webresponseobj.StatusCode <> HttpStatusCode.OK Then
                strReturnvalue = "Error connecting to Site"
                Return
            End If

            Dim receive As New StreamReader(Webresponseobj.GetResponseStream())
            ' An empty response body leaves the reply as "", which PostInfo returns unchanged.
            If Not receive.EndOfStream Then
                strReturnvalue = receive.ReadToEnd()
            Else
                Return
            End If

        Catch ex As UriFormatException
            strReturnvalue = "<ERROR>Invalid Url Format" & ex.Message & "</ERROR>"
            Return

        Catch ex As System.Net.HttpListenerException
            strReturnvalue = "<ERROR>" & ex.Message & "</ERROR>"

        Catch ex As WebException
            ' When the server sent an error response, its body is returned inside ERROR tags in
            ' place of the exception text.
            If Not ex.Response Is Nothing Then
                Dim myresponse = New StreamReader(ex.Response.GetResponseStream())
                strReturnvalue = "<ERROR>" & myresponse.ReadToEnd() & "</ERROR>"
                ex.Response.Close()
            Else
                strReturnvalue = "<ERROR>" & ex.Message & "</ERROR>"
            End If
        Catch ex As Exception
            strReturnvalue = "<ERROR>" & ex.Message + "</ERROR>"
        Finally
            ' This runs on every path, so any reply that mentions the gateway host is replaced
            ' with the no-connection message, and the response is closed to free its connection.
            If strReturnvalue.Contains("www.textgateway.example") Then strReturnvalue = "<ERROR>No internet Connection Exists.Please try Later.</ERROR>"
            If Webresponseobj IsNot Nothing Then Webresponseobj.Close()
            httpWebobj = Nothing
            Webresponseobj = Nothing
            SettingsObj = Nothing

        End Try
    End Sub
End Class
