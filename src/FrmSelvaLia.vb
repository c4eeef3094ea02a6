' Main window of an SMS client: it validates and posts a typed message to the server, and it shows
' the account's sent messages in a grid. Sending builds a URL-encoded form post through
' ClsPostInfo, unwraps the tagged reply and maps its numeric code to a text shown in the shared
' alert dialog. The sent list is fetched on BackgroundWorker1, which parses the reply into a
' DataTable and hands it to RunWorkerCompleted through the dtset field. Load starts that fetch,
' and a successful send or the Refresh item starts it again. Menus, toolbar buttons and the
' right-click menu open other dialogs or move text between the boxes, the clipboard and the grid.
Imports System.Data
Imports System.Web
Imports System.IO
Imports Microsoft.Win32
Imports System.Diagnostics
Imports System.Runtime.InteropServices
Imports System.ComponentModel
Imports System.ComponentModel.TypeConverter


''' <summary>
''' Every dialog here is opened through its default form instance with ShowDialog and then closed.
''' ShowMessage drives the alert form, except in cmdMsgSend_Click, which turns that same form into a
''' Yes/No prompt and then restores its captions.
''' </summary>
Public Class FrmSelvaLia

    ''' <summary>
    ''' Written by the worker thread in DoWork and read, bound and then disposed on the UI thread in
    ''' RunWorkerCompleted, which sets it back to Nothing. Between runs it is Nothing, so a run that
    ''' assigns nothing leaves the grid bound to Nothing.
    ''' </summary>
    Dim dtset As DataSet
    Public treeviewdata As String = ""
    Public tstbool As Boolean = False


    ''' <summary>
    ''' SetControls runs first so the layout is fixed before the form shows. The progress bar is
    ''' made visible before the first sent-list fetch starts, and RunWorkerCompleted hides it again.
    ''' </summary>
    Private Sub frmSelvaLia_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetControls()
        txtNumber.Focus()
        pbSentSMS.Visible = True
        BackgroundWorker1.RunWorkerAsync()
        lblCRight.Text = My.Application.Info.Copyright
    End Sub
    ''' <summary>
    ''' On screens exactly 800 or 1024 wide, SetControls sets a fixed Width and Height, so any
    ''' resize by the user is put straight back. On screens of any other width, this handler changes
    ''' nothing.
    ''' </summary>
    Private Sub frmValreRia_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        SetControls()
    End Sub
    
    
    ''' <summary>
    ''' ShowDialog is modal, so Close runs only after the user has dismissed the dialog. The same
    ''' pattern is used by every menu and toolbar handler below.
    ''' </summary>
    Private Sub SendSMSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendSMSToolStripMenuItem.Click
        frmSendSMS.ShowDialog()
        frmSendSMS.Close()
    End Sub

    Private Sub ContactsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContactsToolStripMenuItem.Click
        ' The address book needs a per-user schema file and data file next to the executable. Each
        ' name is the URL-encoded user name plus a suffix, so user "a b" gets "a+bSelvaLia.xml".
        ' If either file is missing, both are rewritten, so an existing data file is replaced by
        ' an empty one.
        If Not File.Exists(Application.StartupPath & "/" & HttpUtility.UrlEncode(gstrSelvaLiaUserName) & "SelvaLiaschema.xsd") Or Not File.Exists(Application.StartupPath & "/" & HttpUtility.UrlEncode(gstrSelvaLiaUserName) & "SelvaLia.xml") Then
            Dim ds As New DataSet
            Dim tbl As New DataTable
            Dim grptbl As New DataTable
            Dim prikey(0) As DataColumn
            Try
                Me.Cursor = Cursors.WaitCursor
                grptbl.TableName = "group_mst"
                tbl.TableName = "group_individuals"
                tbl.Columns.Add("group_id", GetType(Integer))
                tbl.Columns.Add("name", GetType(String))
                tbl.Columns.Add("mobile_number", GetType(String))
                grptbl.Columns.Add("group_id", GetType(Integer))
                grptbl.Columns.Add("group_name", GetType(String)).Unique = True
                ' group_individuals gets a composite key on (group_id, name). The True argument
                ' makes it the primary key, so the same name may appear in different groups but
                ' only once within a group.
                Dim dataColumnArray As DataColumn() = New DataColumn(1) {tbl.Columns("group_id"), tbl.Columns("name")}
                tbl.Constraints.Add("UniqueKey", dataColumnArray, True)
                prikey(0) = grptbl.Columns(0)
                grptbl.PrimaryKey = prikey
                grptbl.Columns(0).DataType = GetType(Integer)
                grptbl.Columns(1).DataType = GetType(String)
                grptbl.Columns(0).AllowDBNull = False
                ' group_mst ids are generated by the DataSet when new groups are added. Together
                ' with the unique group_name column, this means one row per group name.
                grptbl.Columns(0).AutoIncrement = True
                grptbl.Columns(1).Unique = True
                ds.Tables.Add(tbl)
                ds.Tables.Add(grptbl)
                ' The schema is written before the data, and both come from the same empty
                ' DataSet. The data file therefore holds no rows but matches the schema.
                ds.WriteXmlSchema(Application.StartupPath & "/" & HttpUtility.UrlEncode(gstrSelvaLiaUserName) & "SelvaLiaschema.xsd")
                ds.WriteXml(Application.StartupPath & "/" & HttpUtility.UrlEncode(gstrSelvaLiaUserName) & "SelvaLia.xml")
            Catch ex As Exception
            Finally
                ' Errors while building or writing the files are swallowed by the empty Catch. The
                ' cursor is still restored here, and the address book opens regardless.
                Me.Cursor = Cursors.Default
                tbl = Nothing
                grptbl = Nothing
                ds.Dispose()
                ds = Nothing
            End Try
        End If
        ' The address book opens whether or not the files above were just written.
        frmaddressbook.ShowDialog()
        frmaddressbook.Close()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Application.Exit()
    End Sub

    Private Sub SenderNameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SenderNameToolStripMenuItem.Click
        frmsenderid.ShowDialog()
        frmsenderid.Close()
    End Sub

    Private Sub ProxySetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProxySetupToolStripMenuItem.Click
        FrmProxySettings.ShowDialog()
        FrmProxySettings.Close()
    End Sub

    Private Sub SentSMSToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SentSMSToolStripMenuItem.Click

        frmSentsms.ShowDialog()
        frmSentsms.Close()
    End Sub

    Private Sub BalanceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BalanceToolStripMenuItem.Click
        frmBalance.ShowDialog()
        frmBalance.Close()
    End Sub

    Private Sub ContactUsToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContactUsToolStripMenuItem1.Click
        frmAboutValreRia.ShowDialog()
        frmAboutValreRia.Close()
    End Sub

    Private Sub ChangePasswordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangePasswordToolStripMenuItem.Click
        frmChangePassword.ShowDialog()
        frmChangePassword.Close()
    End Sub

    Private Sub SendFromExcelToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SendFromExcelToolStripMenuItem.Click
        frmSendFromExcel.ShowDialog()
        frmSendFromExcel.Close()
    End Sub

    Private Sub MainToolStripMenu_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MainToolStripMenu.DropDownClosed
        MainToolStripMenu.ForeColor = Color.White
    End Sub

    Private Sub MainToolStripMenu_DropDownOpened(ByVal sender As Object, ByVal e As System.EventArgs) Handles MainToolStripMenu.DropDownOpened
        MainToolStripMenu.ForeColor = Color.Black
    End Sub

    Private Sub SettingsToolStripMenuItem_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.DropDownClosed
        SettingsToolStripMenuItem.ForeColor = Color.White
    End Sub

    Private Sub SettingsToolStripMenuItem_DropDownOpened(ByVal sender As Object, ByVal e As System.EventArgs) Handles SettingsToolStripMenuItem.DropDownOpened
        SettingsToolStripMenuItem.ForeColor = Color.Black
    End Sub


    Private Sub ViewToolStripMenuItem_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles ViewToolStripMenuItem.DropDownClosed
        ViewToolStripMenuItem.ForeColor = Color.White
    End Sub

    Private Sub ViewToolStripMenuItem_DropDownOpened(ByVal sender As Object, ByVal e As System.EventArgs) Handles ViewToolStripMenuItem.DropDownOpened
        ViewToolStripMenuItem.ForeColor = Color.Black
    End Sub

    Private Sub HelpToolStripMenuItem_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.DropDownClosed
        HelpToolStripMenuItem.ForeColor = Color.White

    End Sub

    Private Sub HelpToolStripMenuItem_DropDownOpened(ByVal sender As Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.DropDownOpened
        HelpToolStripMenuItem.ForeColor = Color.Black
    End Sub

    Private Sub pbPhoneBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbPhoneBook.Click
        ' The global flag is raised only for as long as the modal tree view dialog is open, and it
        ' is lowered again once it closes.
        gboolMDIForm = True
        Frmtreeview.ShowDialog()
        Frmtreeview.Close()
        gboolMDIForm = False
    End Sub

    ''' <summary>
    ''' Validates the numbers and the message, posts them to SMS_compose_v1.asp, then decodes the
    ''' reply in stages. Transport failure strings come first, then raw error texts, then the
    ''' required outer tags, then an inner Login code, and last a numeric send status. Every outcome
    ''' ends in one alert, and a success also restarts the sent-list fetch.
    ''' </summary>
    Private Sub cmdMsgSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMsgSend.Click
        Dim objPostInfo As ClsPostInfo
        Dim strMessage As String
        Dim strParams As String
        Dim intNumberCheck As Integer
        Dim strResponse1 As String = ""
        strParams = ""

        Try
            ' Blank or whitespace-only input stops here, before any check or network call.
            If Trim(txtNumber.Text) = "" Then
                txtNumber.Focus()
                ShowMessage("Please enter mobile number(s)")
                Exit Sub
            End If

            ' A result of 0 lets the send go ahead. Codes 1 and 2 put their own texts in the
            ' alert. Any other non-zero code still blocks the send, but the alert shows whatever
            ' text it held last.
            intNumberCheck = MNOSLENGTH(txtNumber.Text.Trim())

            If intNumberCheck <> 0 Then
                txtNumber.Focus()
                If intNumberCheck = 1 Then
                    frmValreRiaAlert.rchAlert.Text = "Mobile Number Should Not be less than 10 digits"
                ElseIf intNumberCheck = 2 Then
                    frmValreRiaAlert.rchAlert.Text = "Enter Valid Numeric Mobile Number"
                End If
                frmValreRiaAlert.ShowDialog()
                frmValreRiaAlert.Close()
                Exit Sub
            End If

            If Trim(txtMsg.Text) = "" Then
                txtMsg.Focus()
                ShowMessage("Please enter message")
                Exit Sub
            End If
            strMessage = Trim(txtMsg.Text)
            ' The length is measured after trimming. A 160-character message sends with no prompt,
            ' 200 characters asks Yes/No, and 461 characters is refused outright.
            If Len(strMessage) > 160 And Len(strMessage) <= 460 Then
                frmValreRiaAlert.rchAlert.Text = "SMS Message Contains More Than 160 Characters , You want to send Long SMS"
                frmValreRiaAlert.btnCancel.Visible = True
                frmValreRiaAlert.btnCancel.Text = "No"
                frmValreRiaAlert.btnOk.Text = "Yes"
                frmValreRiaAlert.btnOk.DialogResult = System.Windows.Forms.DialogResult.Yes
                frmValreRiaAlert.btnCancel.DialogResult = System.Windows.Forms.DialogResult.No
                ' Only Yes sends; No and the close box (Cancel) close the prompt, so the next
                ' alert opens with its own captions.
                If frmValreRiaAlert.ShowDialog() <> System.Windows.Forms.DialogResult.Yes Then
                    frmValreRiaAlert.Close()
                    Exit Sub
                End If
            ElseIf Len(strMessage) > 460 Then
                ShowMessage("SMS Message Contains More Than 460 Characters ")
                Exit Sub
            End If
            ' After Yes the alert form was not closed, so the same instance is reused by later
            ' messages. Its captions must be put back here.
            frmValreRiaAlert.btnCancel.Text = "Cancel"
            frmValreRiaAlert.btnOk.Text = "OK"


            Me.Cursor = Cursors.WaitCursor
            ' The password goes into the same URL-encoded body as the user name. The key names and
            ' their case are what the server page receives.
            strParams = "UserName=" + HttpUtility.UrlEncode(gstrSelvaLiaUserName) + "&password=" + HttpUtility.UrlEncode(gstrSelvaLiaUserPasswd)

            ' The text box itself is replaced with the deduplicated list, so the user sees it. The
            ' To parameter and the success count below both use that replaced text.
            If chk_distinct.Checked = True Then
                Dim objgetDistinct As New getDistinctNos
                txtNumber.Text = objgetDistinct.DistinctNumbersString(txtNumber.Text.Trim())
            End If

            strParams = strParams + "&To=" + HttpUtility.UrlEncode(txtNumber.Text.Trim()) + _
                                            "&message=" + HttpUtility.UrlEncode(strMessage)

            objPostInfo = New ClsPostInfo(gstrServerIp, gstrServerPort)
            ' PostInfo returns either the server's body or one of the fixed failure strings tested
            ' just below.
            strResponse1 = objPostInfo.PostInfo("SMS_compose_v1.asp", strParams)
            ' These fixed strings are what PostInfo returns on transport failure. The first two
            ' skip response parsing and go straight to the status Select, which shows them.
            Select Case strResponse1
                Case "Request Timed Out"
                    GoTo L1
                Case "Page Cannot Be Found"
                    GoTo L1
                Case "Error connecting to Site"
                    ShowMessage(strResponse1)
                    Exit Sub
            End Select
            ' Replies starting with an error tag, or with the "You can send SMS" notice, are shown
            ' verbatim and end the send. Neither of them restarts the grid refresh.
            If strResponse1.StartsWith("<ERROR>") Then
                ShowMessage(strResponse1)
                Exit Sub
            End If

            If strResponse1.StartsWith("You can send SMS") Then
                ShowMessage(strResponse1)
                Exit Sub
            End If
            strResponse1 = strResponse1.Trim()
            ' After trimming, the reply must be wrapped in SelvaLia tags. Anything else is shown to
            ' the user as it came back.
            If strResponse1.StartsWith("<SelvaLia>") = False Or strResponse1.EndsWith("</SelvaLia>") = False Then
                ShowMessage(strResponse1)
                Exit Sub
            End If
            ' Replace removes the tags wherever they occur, not only at the ends. The text left
            ' behind is either a Login element or a bare number.
            strResponse1 = strResponse1.Replace("<SelvaLia>", "")
            strResponse1 = strResponse1.Replace("</SelvaLia>", "")
            ' A Login element carries an account-level code instead of a send status. Each such
            ' reply ends the method after one message, so the status Select below is never
            ' reached.
            If strResponse1.StartsWith("<Login>") Then
                strResponse1 = strResponse1.Replace("<Login>", "")
                strResponse1 = strResponse1.Replace("</Login>", "")
                ' A non-numeric Login body makes CInt throw. The outer Catch then shows the
                ' conversion error text.
                Dim intErrorCode As Integer = CInt(strResponse1)
                Select Case intErrorCode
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

                Exit Sub
            End If
            ' Converting to a number and back normalises the status, so "00" becomes "0". A
            ' non-numeric body throws here and ends up in the outer Catch.
            strResponse1 = CStr(CInt(strResponse1))
L1:
            ' The two failure strings are tested first. The later Case values are numbers, and
            ' comparing a non-numeric string against them would force a numeric conversion.
            Select Case strResponse1
                Case "Request Timed Out", "Page Cannot Be Found"
                    ShowMessage(strResponse1)
                Case 0
                    ' The count is the number of comma-separated entries in the box.
                    ' "9812345678,9876543210" gives 2, and a trailing comma counts one more empty
                    ' entry.
                    ShowMessage(UBound(Split(Trim(txtNumber.Text), ",")) + 1 & " Message(s) Sent Successfully")
                    ' The sent list is refreshed only when no fetch is already running, because
                    ' RunWorkerAsync on a busy worker throws.
                    If Not BackgroundWorker1.IsBusy Then
                        pbSentSMS.Visible = True
                        BackgroundWorker1.RunWorkerAsync()
                    End If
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
            ' This also catches the CInt failures above, so an unexpected reply body is shown as a
            ' conversion error message.
            ShowMessage(ex.Message)

        Finally
            ' This Finally also runs on each Exit Sub and on the GoTo path. The wait cursor set
            ' before posting is therefore always reset.
            Me.Cursor = Cursors.Default
            objPostInfo = Nothing
        End Try
    End Sub

    Private Sub btnMnosClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMnosClear.Click
        txtNumber.Clear()
    End Sub

    Private Sub btnMsgClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMsgClear.Click
        txtMsg.Clear()
    End Sub

    ''' <summary>
    ''' Runs on a worker thread. It posts the credentials and the saved AuthID setting to
    ''' displayV2.asp, then turns the reply into a DataTable named SentSMS. The first record gives
    ''' the column names and each later record becomes one row. The table is handed to the UI only
    ''' through dtset.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Dim objPostInfo As ClsPostInfo = New ClsPostInfo(gstrServerIp, gstrServerPort)
        Dim dtTable As New DataTable("SentSMS")
        Dim i As Integer
        Dim j As Long
        Dim strdata As String = ""
        Dim strArray(), strArrayrows() As String
        Dim strSentData As String
        Dim strMessage As String = ""
        Dim objmysettings As New My.MySettings
        Try
            ' The bar starts at 1 so it moves at once, even before the reply arrives.
            BackgroundWorker1.ReportProgress(1)
            strSentData = "username=" + HttpUtility.UrlEncode(gstrSelvaLiaUserName) + _
                                "&password=" + HttpUtility.UrlEncode(gstrSelvaLiaUserPasswd) + _
                                "&auth_id=" + HttpUtility.UrlEncode(objmysettings.AuthID)
            strdata = objPostInfo.PostInfo("displayV2.asp", strSentData)
            ' On transport failure the method returns without setting dtset. RunWorkerCompleted
            ' then binds the grid to Nothing, so the grid is cleared with no message.
            Select Case strdata
                Case "Request Timed Out"
                    Exit Sub
                Case "Page Cannot Be Found"
                    Exit Sub
                Case "Error connecting to Site"
                    Exit Sub
            End Select
            ' An error reply or "No Records Found" also leaves dtset unset, so those replies empty
            ' the grid too. Outer tags are stripped only when both are present.
            If strdata.StartsWith("<ERROR>") = False And String.Equals(strdata, "No Records Found") = False Then
                If strdata.StartsWith("<SelvaLia>") And strdata.EndsWith("</SelvaLia>") Then
                    strdata = strdata.Replace("<SelvaLia>", "")
                    strdata = strdata.Replace("</SelvaLia>", "")
                End If
                ' Records are separated by the literal six-letter text "VbCrlf", not by a line
                ' break. Split is case-sensitive here, so the server must send exactly that text.
                strArray = Split(strdata, "VbCrlf")
                ' The header record's comma-separated names become the columns, in order. Later
                ' code relies on field 0 being the number, field 1 the message and field 4 the
                ' encoding.
                strArrayrows = Split(strArray(0), ",")
                For i = 0 To UBound(strArrayrows)
                    dtTable.Columns.Add(strArrayrows(i))
                Next
                For j = 1 To UBound(strArray)

                    ' One trailing comma is removed so that it does not produce an extra empty
                    ' field, which Rows.Add would reject as too many values.
                    If strArray(j).EndsWith(",") Then
                        strArray(j) = strArray(j).Remove(strArray(j).LastIndexOf(","))
                    End If
                    strArrayrows = Split(strArray(j), ",")
                    ' Inside the message field, Chr(127) stands for a line break and Chr(128) for
                    ' a comma. This lets a message hold both without breaking the comma split.
                    strArrayrows(1) = Replace(Replace(strArrayrows(1), Chr(127), vbCrLf), Chr(128), ",")
                    ' Unicode messages arrive as semicolon-terminated decimal code points.
                    ' "72;105;" splits into "72", "105" and a final empty entry, and the loop
                    ' stops before that empty entry to give "Hi". A record with fewer than five
                    ' fields throws here.
                    If strArrayrows(4).Contains("Unicode") Then
                        Dim tmparray() As String
                        tmparray = Split(strArrayrows(1), ";")
                        For i = 0 To tmparray.Length - 2
                            strMessage = strMessage + ChrW(CInt(tmparray(i)))
                        Next
                        strArrayrows(1) = strMessage
                        strMessage = ""
                    End If
                    ' The string array fills the row's values by position.
                    dtTable.Rows.Add(strArrayrows)
                    ' Progress is the fraction of data records done. With four records, UBound is
                    ' 4 and the values are 25, 50, 75 and 100. With only a header record the loop
                    ' does not run, so there is no division by zero.
                    BackgroundWorker1.ReportProgress((j * 100) / UBound(strArray))
                Next
                dtset = New DataSet
                If dtset.Tables.Count > 0 Then
                    dtset.Tables.Remove("sentSMS")
                End If
                dtset.Tables.Add(dtTable)
            End If
        Catch e1 As System.Data.DataException
            ' A data error keeps the rows parsed so far, so the grid can show a partial list
            ' rather than nothing.
            dtset = New DataSet
            dtset.Tables.Add(dtTable)
        Catch ex As Exception
            ' Any other error is passed on with Throw. dtset may be Nothing here, which is why the
            ' null-conditional call is used.
            dtset?.Dispose()
            ' The error reaches RunWorkerCompleted, which shows it.
            Throw
        Finally
            ' Runs on every path, including after the table has been handed to dtset.
            dtTable.Dispose()
            dtTable = Nothing
            strArray = Nothing
            strArrayrows = Nothing
        End Try
    End Sub

    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged
        ' Runs on the UI thread, so the bar can be updated directly.
        pbSentSMS.Value = e.ProgressPercentage
    End Sub

    ''' <summary>
    ''' DataBindings is cleared further down on every run, so the grid is rebound to the newest
    ''' dtset on each completion. The grid is unbound from the disposed set first, or it throws
    ''' when it paints.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' Runs on the UI thread after DoWork ends, whether it succeeded, returned early or threw.
        Try
            If e.Error IsNot Nothing Then ShowMessage(e.Error.Message)
            If DataGridView1.DataBindings.Count < 1 Then
                DataGridView1.DataSource = Nothing
                DataGridView1.DataSource = dtset
                DataGridView1.DataMember = "sentSMS"
            End If

            DataGridView1.Refresh()
            DataGridView1.DataBindings.Clear()

            ' The set is disposed after binding and the field is cleared. The next DoWork
            ' therefore always starts from Nothing.
            If dtset IsNot Nothing Then
                dtset.Dispose()
                dtset = Nothing
            End If
            ' The bar is reset and hidden after every run, including ones that end in an error.
            pbSentSMS.Value = 0
            pbSentSMS.Visible = False
        Catch ex As Exception
            ShowMessage(ex.Message)
        End Try
    End Sub


    Private Sub tlbSendSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbSendSMS.Click
        frmSendSMS.ShowDialog()
        frmSendSMS.Close()
    End Sub

    Private Sub tlbsendfromexcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbsendfromexcel.Click
        frmSendFromExcel.ShowDialog()
        frmSendFromExcel.Close()
    End Sub

    Private Sub tlbSentSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbSentSMS.Click
        frmSentsms.ShowDialog()
        frmSentsms.Close()
    End Sub

    Private Sub tlbProxySetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbProxySetup.Click
        FrmProxySettings.ShowDialog()
        FrmProxySettings.Close()
    End Sub


    Private Sub tlbChangePassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbChangePassword.Click
        frmChangePassword.ShowDialog()
        frmChangePassword.Close()
    End Sub

    Private Sub tlbContacts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbContacts.Click
        ' This is the same file setup as ContactsToolStripMenuItem_Click, and the two must be
        ' changed together.
        If Not File.Exists(Application.StartupPath & "/" & HttpUtility.UrlEncode(gstrSelvaLiaUserName) & "SelvaLiaschema.xsd") Or Not File.Exists(Application.StartupPath & "/" & HttpUtility.UrlEncode(gstrSelvaLiaUserName) & "SelvaLia.xml") Then
            Dim ds As New DataSet
            Dim tbl As New DataTable
            Dim grptbl As New DataTable
            Dim prikey(0) As DataColumn
            Try
                Me.Cursor = Cursors.WaitCursor
                grptbl.TableName = "group_mst"
                tbl.TableName = "group_individuals"
                tbl.Columns.Add("group_id", GetType(Integer))
                tbl.Columns.Add("name", GetType(String))
                tbl.Columns.Add("mobile_number", GetType(String))
                grptbl.Columns.Add("group_id", GetType(Integer))
                grptbl.Columns.Add("group_name", GetType(String)).Unique = True
                Dim dataColumnArray As DataColumn() = New DataColumn(1) {tbl.Columns("group_id"), tbl.Columns("name")}
                tbl.Constraints.Add("UniqueKey", dataColumnArray, True)
                prikey(0) = grptbl.Columns(0)
                grptbl.PrimaryKey = prikey
                grptbl.Columns(0).DataType = GetType(Integer)
                grptbl.Columns(1).DataType = GetType(String)
                grptbl.Columns(0).AllowDBNull = False
                grptbl.Columns(0).AutoIncrement = True
                grptbl.Columns(1).Unique = True
                ds.Tables.Add(tbl)
                ds.Tables.Add(grptbl)
                ds.WriteXmlSchema(Application.StartupPath & "/" & HttpUtility.UrlEncode(gstrSelvaLiaUserName) & "SelvaLiaschema.xsd")
                ds.WriteXml(Application.StartupPath & "/" & HttpUtility.UrlEncode(gstrSelvaLiaUserName) & "SelvaLia.xml")
            Catch ex As Exception
            Finally
                Me.Cursor = Cursors.Default
                tbl = Nothing
                grptbl = Nothing
                ds.Dispose()
                ds = Nothing
            End Try
        End If
        frmaddressbook.ShowDialog()
        frmaddressbook.Close()
    End Sub


    Private Sub tlbBalance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbBalance.Click
        frmBalance.ShowDialog()
        frmBalance.Close()
    End Sub

    Private Sub tlbContactUs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbContactUs.Click
        frmAboutValreRia.ShowDialog()
        frmAboutValreRia.Close()
    End Sub

    Private Sub tlbExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbExit.Click
        Application.Exit()
    End Sub

    Private Sub tlbarabic_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbarabic.Click
        ComposeArabicSMS.ShowDialog()
        ComposeArabicSMS.Close()
    End Sub

    Private Sub txtMsg_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtMsg.MouseDown

        ' A right-click on the message box enables Cut and Paste and disables Resend and Refresh,
        ' which only make sense on the grid. Copy is never toggled.
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' These items are looked up by their Name, and the key lookup may be case-sensitive,
            ' so each key is spelt as its item's Name. Renaming an item in the designer makes the
            ' lookup return Nothing.
            DataGridView1.ContextMenuStrip.Items("ReSendToolStripMenuItem").Enabled = False
            DataGridView1.ContextMenuStrip.Items("RefreshToolStripMenuItem").Enabled = False

            If DataGridView1.ContextMenuStrip.Items("PasteToolStripMenuItem").Enabled = False Then
                DataGridView1.ContextMenuStrip.Items("PasteToolStripMenuItem").Enabled = True
            End If


            If DataGridView1.ContextMenuStrip.Items("CutToolStripMenuItem").Enabled = False Then
                DataGridView1.ContextMenuStrip.Items("CutToolStripMenuItem").Enabled = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' This is the same toggling as for the message box, applied on a right-click in the number
    ''' box.
    ''' </summary>
    Private Sub txtNumber_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles txtNumber.MouseDown

        If e.Button = System.Windows.Forms.MouseButtons.Right Then

            DataGridView1.ContextMenuStrip.Items("ReSendToolStripMenuItem").Enabled = False
            DataGridView1.ContextMenuStrip.Items("RefreshToolStripMenuItem").Enabled = False

            If DataGridView1.ContextMenuStrip.Items("PasteToolStripMenuItem").Enabled = False Then
                DataGridView1.ContextMenuStrip.Items("PasteToolStripMenuItem").Enabled = True
            End If


            If DataGridView1.ContextMenuStrip.Items("CutToolStripMenuItem").Enabled = False Then
                DataGridView1.ContextMenuStrip.Items("CutToolStripMenuItem").Enabled = True
            End If


        End If
    End Sub
    ''' <summary>
    ''' A right-click in the grid reverses the toggling: Resend and Refresh are enabled, and Cut and
    ''' Paste are disabled because grid cells are not edited through this menu.
    ''' </summary>
    Private Sub DataGridView1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DataGridView1.MouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            DataGridView1.ContextMenuStrip.Items("CutToolStripMenuItem").Enabled = False
            DataGridView1.ContextMenuStrip.Items("PasteToolStripMenuItem").Enabled = False


            If DataGridView1.ContextMenuStrip.Items("RefreshToolStripMenuItem").Enabled = False Then
                DataGridView1.ContextMenuStrip.Items("RefreshToolStripMenuItem").Enabled = True
            End If


            If DataGridView1.ContextMenuStrip.Items("ReSendToolStripMenuItem").Enabled = False Then
                DataGridView1.ContextMenuStrip.Items("ReSendToolStripMenuItem").Enabled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' The control that opened the menu decides the source. For the grid, only the value of the
    ''' first selected cell is copied, and an empty value leaves the clipboard unchanged.
    ''' </summary>
    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        If ContextMenuStrip1.SourceControl.Equals(txtNumber) Then
            If Not String.IsNullOrEmpty(txtNumber.SelectedText) Then
                Clipboard.SetText(txtNumber.SelectedText)
            End If
        ElseIf ContextMenuStrip1.SourceControl.Equals(txtMsg) Then
            If Not String.IsNullOrEmpty(txtMsg.SelectedText) Then
                Clipboard.SetText(txtMsg.SelectedText)
            End If
        ElseIf ContextMenuStrip1.SourceControl.Equals(DataGridView1) AndAlso DataGridView1.SelectedCells.Count > 0 AndAlso Not String.IsNullOrEmpty(Convert.ToString(DataGridView1.SelectedCells(0).Value)) Then
            Clipboard.SetText(Convert.ToString(DataGridView1.SelectedCells(0).Value))
        End If
    End Sub

    ''' <summary>
    ''' The clipboard text replaces the current selection, or is inserted at the caret. Nothing is
    ''' pasted into the grid.
    ''' </summary>
    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        If ContextMenuStrip1.SourceControl.Equals(txtNumber) Then
            txtNumber.SelectedText = Clipboard.GetText
        ElseIf ContextMenuStrip1.SourceControl.Equals(txtMsg) Then
            txtMsg.SelectedText = Clipboard.GetText

        End If
    End Sub

    ''' <summary>
    ''' Takes the number from column 0 of the row of the first selected cell and appends it to the
    ''' recipient list with a comma. It replaces the message box with column 1, which DoWork has
    ''' already decoded back to real line breaks and commas.
    ''' </summary>
    Private Sub ReSendToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReSendToolStripMenuItem.Click
        If ContextMenuStrip1.SourceControl.Equals(DataGridView1) AndAlso DataGridView1.SelectedCells.Count > 0 Then
            If String.IsNullOrEmpty(txtNumber.Text) Then
                txtNumber.Text = DataGridView1.Rows(DataGridView1.SelectedCells(0).RowIndex).Cells(0).Value
            Else
                txtNumber.Text = txtNumber.Text & "," & DataGridView1.Rows(DataGridView1.SelectedCells(0).RowIndex).Cells(0).Value
            End If
            txtMsg.Text = DataGridView1.Rows(DataGridView1.SelectedCells(0).RowIndex).Cells(1).Value

        End If

    End Sub

    ''' <summary>
    ''' Cut works like Copy but then clears the selected text. The grid is not handled here.
    ''' </summary>
    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        If ContextMenuStrip1.SourceControl.Equals(txtNumber) Then
            If Not String.IsNullOrEmpty(txtNumber.SelectedText) Then
                Clipboard.SetText(txtNumber.SelectedText)
                txtNumber.SelectedText = ""
            End If
        ElseIf ContextMenuStrip1.SourceControl.Equals(txtMsg) Then
            If Not String.IsNullOrEmpty(txtMsg.SelectedText) Then
                Clipboard.SetText(txtMsg.SelectedText)
                txtMsg.SelectedText = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' If a fetch is already running, the bar is still shown, and that run's completion hides it
    ''' again.
    ''' </summary>
    Private Sub RefreshToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshToolStripMenuItem.Click
        pbSentSMS.Visible = True
        If Not BackgroundWorker1.IsBusy Then
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub
    ''' <summary>
    ''' The Cancel button is hidden so the alert has only one button. The Yes/No prompt in
    ''' cmdMsgSend_Click is the one place that shows Cancel.
    ''' </summary>
    Private Sub ShowMessage(ByVal str As String)
        frmValreRiaAlert.rchAlert.Text = str
        frmValreRiaAlert.btnCancel.Visible = False
        frmValreRiaAlert.ShowDialog()
        frmValreRiaAlert.Close()
    End Sub
    ''' <summary>
    ''' Applies one of two hard-coded layouts, chosen by the width of the screen holding the form.
    ''' Any control a branch does not set keeps its designer values, and on any other screen width
    ''' nothing is changed.
    ''' </summary>
    Private Sub SetControls()
        Dim SmallBoldFont9 As Font
        Dim SmallFont9 As Font
        Dim SmallFont8 As Font
        Dim MedFont As Font
        Dim BigFont As Font
        Dim MedBoldFont As Font
        Dim g As Rectangle = Screen.GetBounds(Me)
        ' Layout for screens 800 pixels wide: a smaller form, 117-pixel toolbar items and Verdana
        ' fonts from 6.25 to 7.25 points.
        If g.Width = 800 Then
            Me.Height = 612
            Me.Width = 812
            MenuStrip1.SetBounds(0, 0, 804, 24)
            PictureBox1.SetBounds(0, 0, 30, 561)
            PictureBox1.SizeMode = PictureBoxSizeMode.StretchImage
            Panel1.SetBounds(0, 24, 804, 561)
            Panel1.Dock = DockStyle.Fill
            Panel3.SetBounds(30, 4, 126, 500)
            ToolStripSeparator1.AutoSize = False
            ToolStripSeparator1.Width = 117
            ToolStripSeparator1.Height = 6
            ToolStripSeparator11.AutoSize = False
            ToolStripSeparator11.Width = 117
            ToolStripSeparator11.Height = 6
            ToolStripSeparator12.AutoSize = False
            ToolStripSeparator12.Width = 117
            ToolStripSeparator12.Height = 6
            ToolStripSeparator13.AutoSize = False
            ToolStripSeparator13.Width = 117
            ToolStripSeparator13.Height = 6

            ToolStripSeparator2.AutoSize = False
            ToolStripSeparator2.Width = 117
            ToolStripSeparator2.Height = 6
            ToolStripSeparator5.AutoSize = False
            ToolStripSeparator5.Width = 117
            ToolStripSeparator5.Height = 6
            ToolStripSeparator6.AutoSize = False
            ToolStripSeparator6.Width = 117

            ToolStripSeparator7.AutoSize = False
            ToolStripSeparator7.Width = 117
            ToolStripSeparator8.AutoSize = False
            ToolStripSeparator8.Width = 117
            ToolStripSeparator9.AutoSize = False
            ToolStripSeparator9.Width = 117
            ToolStripSeparator6.Height = 6
            ToolStripSeparator7.Height = 6
            ToolStripSeparator8.Height = 6
            ToolStripSeparator9.Height = 6
            tlbBalance.Width = 117
            tlbChangePassword.Width = 117
            tlbContacts.Width = 117
            tlbContactUs.Width = 117
            tlbExit.Width = 117
            tlbProxySetup.Width = 117
            tlbsendfromexcel.Width = 117
            tlbSendSMS.Width = 117
            tlbSentSMS.Width = 117

            tlbBalance.Height = 30
            tlbChangePassword.Height = 30
            tlbContacts.Height = 30
            tlbContactUs.Height = 30
            tlbExit.Height = 30
            tlbProxySetup.Height = 30
            tlbsendfromexcel.Height = 30
            tlbSendSMS.Height = 30
            tlbSentSMS.Height = 30
            tlbScheduler.Height = 30
            GroupBox1.SetBounds(161, 4, 629, 139)
            SmallBoldFont9 = New Font("Verdana", 6.25, FontStyle.Bold, GraphicsUnit.Point)
            SmallFont9 = New Font("Verdana", 6.25, FontStyle.Regular, GraphicsUnit.Point)
            SmallFont8 = New Font("Verdana", 7.25, FontStyle.Regular, GraphicsUnit.Point)
            Label2.Font = SmallBoldFont9
            Label3.Font = SmallBoldFont9
            Label2.SetBounds(8, 30, 16, 13)
            txtNumber.Font = SmallFont8
            txtMsg.Font = SmallFont8
            txtNumber.SetBounds(25, 32, 191, 88)
            pbPhoneBook.SetBounds(222, 32, 23, 22)
            pbPhoneBook.SizeMode = PictureBoxSizeMode.StretchImage

            btnMnosClear.Font = SmallBoldFont9
            cmdMsgSend.Font = SmallBoldFont9
            btnMsgClear.Font = SmallBoldFont9
            btnMnosClear.SetBounds(222, 100, 54, 20)
            Label3.SetBounds(260, 32, 52, 12)
            txtMsg.SetBounds(315, 32, 195, 88)
            chk_distinct.SetBounds(513, 82, 50, 20)
            chk_distinct.Font = SmallBoldFont9
            cmdMsgSend.SetBounds(514, 100, 54, 20)
            btnMsgClear.SetBounds(573, 100, 52, 20)


            GroupBox2.SetBounds(161, 149, 629, 342)
            DataGridView1.SetBounds(8, 11, 612, 325)
            DataGridView1.ColumnHeadersDefaultCellStyle.Font = SmallFont8
            DataGridView1.RowsDefaultCellStyle.Font = SmallFont8
            pbSentSMS.SetBounds(581, 491, 203, 14)
            lblCRight.SetBounds(29, 508, 775, 30)

            tlbBalance.Font = SmallFont9
            tlbChangePassword.Font = SmallFont9
            tlbContacts.Font = SmallFont9
            tlbContactUs.Font = SmallFont9
            tlbExit.Font = SmallFont9
            tlbProxySetup.Font = SmallFont9
            tlbsendfromexcel.Font = SmallFont9
            tlbSendSMS.Font = SmallFont9
            tlbSentSMS.Font = SmallFont9
            lblcount.SetBounds(488, 122, 23, 14)

        Else
            ' Layout for screens 1024 pixels wide: a larger form, 127-pixel toolbar items and
            ' Verdana fonts from 8.25 to 9 points.
            If g.Width = 1024 Then
                Me.Height = 739
                Me.Width = 996
                MenuStrip1.SetBounds(0, 0, 988, 24)
                PictureBox1.SetBounds(0, 0, 30, 689)
                PictureBox1.SizeMode = PictureBoxSizeMode.AutoSize
                Panel1.SetBounds(0, 24, 988, 688)
                Panel1.Dock = DockStyle.Fill

                Panel3.SetBounds(32, 44, 145, 587)
                ToolStripSeparator1.AutoSize = False
                ToolStripSeparator1.Width = 127
                ToolStripSeparator1.Height = 6
                ToolStripSeparator11.AutoSize = False
                ToolStripSeparator11.Width = 127
                ToolStripSeparator11.Height = 6
                ToolStripSeparator12.AutoSize = False
                ToolStripSeparator12.Width = 127
                ToolStripSeparator12.Height = 6
                ToolStripSeparator13.AutoSize = False
                ToolStripSeparator13.Width = 127
                ToolStripSeparator13.Height = 6

                ToolStripSeparator2.AutoSize = False
                ToolStripSeparator2.Width = 127
                ToolStripSeparator2.Height = 6
                ToolStripSeparator5.AutoSize = False
                ToolStripSeparator5.Width = 127
                ToolStripSeparator5.Height = 6
                ToolStripSeparator6.AutoSize = False
                ToolStripSeparator6.Width = 127

                ToolStripSeparator7.AutoSize = False
                ToolStripSeparator7.Width = 127
                ToolStripSeparator8.AutoSize = False
                ToolStripSeparator8.Width = 127
                ToolStripSeparator9.AutoSize = False
                ToolStripSeparator9.Width = 127
                ToolStripSeparator6.Height = 6
                ToolStripSeparator7.Height = 6
                ToolStripSeparator8.Height = 6
                ToolStripSeparator9.Height = 6
                tlbBalance.Width = 127
                tlbChangePassword.Width = 127
                tlbContacts.Width = 127
                tlbContactUs.Width = 127
                tlbExit.Width = 127
                tlbProxySetup.Width = 127
                tlbsendfromexcel.Width = 127
                tlbSendSMS.Width = 127
                tlbSentSMS.Width = 127

                tlbBalance.Height = 36
                tlbChangePassword.Height = 36
                tlbContacts.Height = 36
                tlbContactUs.Height = 36
                tlbExit.Height = 36
                tlbScheduler.Height = 36
                tlbProxySetup.Height = 36
                tlbsendfromexcel.Height = 36
                tlbSendSMS.Height = 36
                tlbSentSMS.Height = 36

                GroupBox1.SetBounds(207, 23, 778, 139)

                BigFont = New Font("Verdana", 9, FontStyle.Bold, GraphicsUnit.Point)
                MedBoldFont = New Font("Verdana", 8.25, FontStyle.Bold, GraphicsUnit.Point)

                MedFont = New Font("Verdana", 8.25, FontStyle.Regular, GraphicsUnit.Point)
                Label2.Font = BigFont
                Label3.Font = BigFont
                Label2.SetBounds(16, 33, 23, 14)
                txtNumber.Font = MedFont
                txtMsg.Font = MedFont
                txtNumber.SetBounds(43, 39, 210, 76)
                pbPhoneBook.SetBounds(268, 39, 29, 31)
                pbPhoneBook.SizeMode = PictureBoxSizeMode.AutoSize
                btnMnosClear.Font = MedBoldFont
                cmdMsgSend.Font = MedBoldFont
                btnMsgClear.Font = MedBoldFont
                btnMnosClear.SetBounds(259, 91, 53, 24)
                Label3.SetBounds(330, 39, 64, 14)
                txtMsg.SetBounds(398, 39, 209, 76)
                cmdMsgSend.SetBounds(613, 91, 80, 24)
                btnMsgClear.SetBounds(708, 91, 53, 24)

                GroupBox2.SetBounds(207, 168, 778, 459)
                DataGridView1.SetBounds(8, 11, 764, 438)
                DataGridView1.ColumnHeadersDefaultCellStyle.Font = MedFont
                DataGridView1.RowsDefaultCellStyle.Font = MedFont
                pbSentSMS.SetBounds(773, 633, 212, 13)
                lblCRight.SetBounds(30, 661, 992, 30)

                tlbBalance.Font = MedFont
                tlbChangePassword.Font = MedFont
                tlbContacts.Font = MedFont
                tlbContactUs.Font = MedFont
                tlbExit.Font = MedFont
                tlbProxySetup.Font = MedFont
                tlbsendfromexcel.Font = MedFont
                tlbSendSMS.Font = MedFont
                tlbScheduler.Font = MedFont
                lblcount.SetBounds(586, 118, 23, 14)
            End If
        End If
    End Sub


    Private Sub tlbScheduler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tlbScheduler.Click
        frmScheduler.ShowDialog()
        frmScheduler.Close()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' Reads the shell open command for HTML files from HKEY_CLASSES_ROOT. If the key is
        ' missing, result is Nothing and the next line throws.
        Dim result As RegistryKey = Registry.ClassesRoot.OpenSubKey("htmlfile\shell\open\command", False)
        Dim browser As String = DirectCast(result.GetValue(Nothing, Nothing), String)
        ' This takes the text between the first pair of double quotes. For "C:\x\browser.exe"
        ' -nohome the split gives an empty string, the path and " -nohome", so index 1 is the
        ' path. An unquoted command leaves no index 1.
        Dim ie As String = browser.Split(""""c)(1)
        launchBrowser(ie, "http://www.buy-credits.example/BuySMSMsgs.asp")
    End Sub

    Private Sub tlblBuyCredits_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlblBuyCredits.Click
        Dim result As RegistryKey = Registry.ClassesRoot.OpenSubKey("htmlfile\shell\open\command", False)
        Dim browser As String = DirectCast(result.GetValue(Nothing, Nothing), String)
        Dim ie As String = browser.Split(""""c)(1)
        launchBrowser(ie, "http://www.buy-credits.example/BuySMSMsgs.asp")
    End Sub
    ''' <summary>
    ''' A failure to start the process is shown in a plain message box, not the alert form.
    ''' </summary>
    Private Sub launchBrowser(ByVal browser As String, ByVal url As String)
        Try
            Process.Start(browser, url)
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The count shows the untrimmed length, while cmdMsgSend_Click checks the trimmed length. "
    ''' hi  " shows 6 here but counts as 2 against the 160 limit.
    ''' </summary>
    Private Sub txtMsg_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMsg.TextChanged
        lblcount.Text = txtMsg.Text.Length
    End Sub
End Class
