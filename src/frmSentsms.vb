Imports System.Web

Public Class frmSentsms

    ''' <summary>
    ''' The transport-failure replies, "&lt;ERROR&gt;" and "No Records Found" are shown as they came
    ''' and leave the grid empty.
    ''' </summary>
    Private Sub frmSentsms_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objPostInfo As New ClsPostInfo(gstrServerIp, gstrServerPort)
        Dim dtTable As New DataTable("SentSMS")
        Dim i As Integer
        Dim j As Long
        Dim strdata As String = ""
        Dim strArray(), strArrayrows() As String
        Dim strSentData As String
        Dim strMessage As String = ""
        Dim objmysettings As New My.MySettings
        Try
            strSentData = "username=" + HttpUtility.UrlEncode(gstrSelvaLiaUserName) + _
                                "&password=" + HttpUtility.UrlEncode(gstrSelvaLiaUserPasswd) + _
                                "&auth_id=" + HttpUtility.UrlEncode(objmysettings.AuthID)
            strdata = objPostInfo.PostInfo("displayV2.asp", strSentData)
            Select Case strdata
                Case "Request Timed Out", "Page Cannot Be Found", "Error connecting to Site", "No Records Found"
                    ShowMessage(strdata)
                    Exit Sub
            End Select
            If strdata.StartsWith("<ERROR>") Then
                ShowMessage(strdata)
                Exit Sub
            End If
            ' The wrapper is stripped only when both tags are present; otherwise the text is
            ' parsed as it is.
            If strdata.StartsWith("<SelvaLia>") And strdata.EndsWith("</SelvaLia>") Then
                strdata = strdata.Replace("<SelvaLia>", "")
                strdata = strdata.Replace("</SelvaLia>", "")
                If strdata.StartsWith("<Login>") Then
                    strdata = strdata.Replace("<Login>", "")
                    strdata = strdata.Replace("</Login>", "")
                    ' CInt throws if the login body is not numeric, which the Catch block shows.
                    ShowMessage(LoginErrorText(CInt(strdata)))
                    Exit Sub
                End If
            End If
            ' Rows are split on the literal text "VbCrlf". Row 0 gives the column names, and
            ' every later row must have at least five comma-separated fields.
            strArray = Split(strdata, "VbCrlf")
            strArrayrows = Split(strArray(0), ",")
            For i = 0 To UBound(strArrayrows)
                dtTable.Columns.Add(strArrayrows(i))
            Next
            For j = 1 To UBound(strArray)
                ' A trailing comma would add an extra empty field, so it is cut off before
                ' splitting.
                If strArray(j).EndsWith(",") Then
                    strArray(j) = strArray(j).Remove(strArray(j).LastIndexOf(","))
                End If
                strArrayrows = Split(strArray(j), ",")
                ' Inside the message field, line breaks travel as Chr(127) and commas as
                ' Chr(128); they are turned back only after splitting.
                strArrayrows(1) = Replace(Replace(strArrayrows(1), Chr(127), vbCrLf), Chr(128), ",")
                ' A "Unicode" marker in field 4 means field 1 holds semicolon-terminated
                ' UTF-16 code units, so the last element after the split is empty.
                If strArrayrows(4).Contains("Unicode") Then
                    Dim tmparray() As String
                    tmparray = Split(strArrayrows(1), ";")
                    For i = 0 To tmparray.Length - 2
                        strMessage = strMessage + ChrW(CInt(tmparray(i)))
                    Next
                    strArrayrows(1) = strMessage
                    strMessage = ""
                End If
                dtTable.Rows.Add(strArrayrows)
            Next
            dgvSentSMS.DataSource = dtTable
        Catch e1 As System.Data.DataException
            ' The rows read before the failure are still shown.
            dgvSentSMS.DataSource = dtTable
        Catch ex As Exception
            ShowMessage(ex.Message)
        Finally
            objPostInfo = Nothing
            objmysettings = Nothing
        End Try
    End Sub

    Private Sub ShowMessage(ByVal str As String)
        frmValreRiaAlert.rchAlert.Text = str
        frmValreRiaAlert.btnCancel.Visible = False
        frmValreRiaAlert.ShowDialog()
        frmValreRiaAlert.Close()
    End Sub
End Class
