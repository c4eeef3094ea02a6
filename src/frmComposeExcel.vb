' Lets the user write an SMS message with #column# tags taken from the grid on frmSendFromExcel,
' then posts the mobile numbers, the per-row cell values and the message to the server in a single
' request. On load, the column names fill the tag list and the mobile-column combo, and the user's
' saved templates are fetched. Pressing send runs send_Click, which validates the row inputs and
' then calls SendSMS. SendSMS walks the chosen rows, checks each row's numbers and message
' lengths, and posts the result. Save, delete and template selection keep the Templates list and
' the msg_Text_Template array aligned index for index. Every user message goes through
' ShowMessage, which uses the shared alert form.
Imports System.Web

Public Class frmComposeExcel
    ''' <summary>
    ''' Negated client position of the left click, set in MouseDown and added to the screen cursor
    ''' position in MouseMove so that the form follows a drag.
    ''' </summary>
    Private mouseOffset As Point
    ''' <summary>
    ''' Message texts parallel to Templates.Items: entry n holds the text of the template shown at
    ''' index n, and the load, save and delete handlers all keep that pairing.
    ''' </summary>
    Private msg_Text_Template() As String
    ''' <summary>
    ''' True between a left-button MouseDown and MouseUp; MouseMove moves the form only while it is
    ''' set.
    ''' </summary>
    Private IsMouseDown As Boolean = False

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' MouseDown is wired here by AddHandler, whereas MouseMove and MouseUp use Handles
        ' clauses; without this line a drag would never start.
        AddHandler Me.MouseDown, AddressOf frmComposeExcel_MouseDown
    End Sub

    Private Sub frmComposeExcel_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Both lists receive the grid columns in the same order, so a tag name and a mobile-column
        ' name always refer to the same grid column name.
        For i As Integer = 0 To frmSendFromExcel.DataGridView1.Columns.Count - 1
            ListBox1.Items.Add(frmSendFromExcel.DataGridView1.Columns(i).Name)
        Next

        For i As Integer = 0 To frmSendFromExcel.DataGridView1.Columns.Count - 1
            cmbexcelcol.Items.Add(frmSendFromExcel.DataGridView1.Columns(i).Name)
        Next

        ' SMS TEMPLATE SUPPORT
        GetUserTemplates()
    End Sub


    Private Sub btnADD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnADD.Click
        Try
            If Me.ListBox1.Items.Count > 0 Then
                If Me.ListBox1.SelectedItems.Count > 0 Then
                    Dim m_Start, m_End As String
                    ' Splits the text around the selection: m_Start is everything before the
                    ' caret, and m_End is everything after the selected text. For example, with
                    ' "Hi there" and "there" selected (start 3), m_Start is "Hi " and m_End is "",
                    ' so choosing column A gives "Hi #A#" with the caret at 6.
                    m_Start = Mid(Me.txtmsg.Text, 1, Me.txtmsg.SelectionStart)
                    m_End = Mid(Me.txtmsg.Text, Me.txtmsg.SelectionStart + 1 + Len(Me.txtmsg.SelectedText))
                    Me.txtmsg.Text = Replace(Me.txtmsg.Text, Me.txtmsg.SelectedText, "")
                    Me.txtmsg.Text = m_Start & "#" & Me.ListBox1.SelectedItem.ToString & "#" & m_End
                    ' ListBox1.Text is the selected item's text here, so the caret lands just
                    ' after the closing "#" of the inserted tag.
                    Me.txtmsg.SelectionStart = Len(m_Start & "#" & Me.ListBox1.Text & "#")
                    Me.txtmsg.Focus()
                Else
                    ShowMessage("Select Column From Above List ")
                End If
            End If
        Catch ex As Exception
            ShowMessage(ex.Message)

        End Try
    End Sub

    ''' <summary>
    ''' Asks the server for the user's saved templates and fills Templates and msg_Text_Template
    ''' from the reply. If the reply has no template separator, the list is hidden.
    ''' </summary>
    Private Sub GetUserTemplates()
        Dim objPostInfo As ClsPostInfo
        Dim arrData() As String
        Dim i As Integer
        Dim strErrorMessage, strResponse As String
        Dim strPostCommand As String = ""

        '-------- TEMPLATE SUPPORT ------------
        '*******************************************************
        'User Name is required in future releases from 1.3 version
        'And response will return all the messages which are saved for that user only.It will not shows all the messages
        'stored on DB.
        'param1 - password       -  Password of the user(Account )
        'Param2 - getMsg         -  yes /no ..if yes then Msgname and MsgText will be returned
        'param3 - ver            - Excel version default is 1.3
        '*****************************************************

        strPostCommand = "User=" & HttpUtility.UrlEncode(GlobalModule.gstrSelvaLiaUserName) & "&getMsg=Yes" & "&Ver=1.3" & "&passwd=" & HttpUtility.UrlEncode(GlobalModule.gstrSelvaLiaUserPasswd)

        ' The server address and port come from GlobalModule, so this form uses whatever
        ' connection settings were set before it opened.
        objPostInfo = New ClsPostInfo(GlobalModule.gstrServerIp, GlobalModule.gstrServerPort)

        strResponse = objPostInfo.PostInfo("SaveUserMessageExcel07.asp", strPostCommand)

        ' A reply that contains templates is "name|msg_name|text" records, each ending in
        ' "|msg_text|".
        If InStr(1, strResponse, "|msg_text|") Then

            arrData = Split(strResponse, "|msg_text|")

            ' The last piece after the final "|msg_text|" is not a record, so it is skipped. For
            ' example, "Greet|msg_name|Hello|msg_text|" splits into {"Greet|msg_name|Hello", ""},
            ' which gives one template named "Greet" with the text "Hello".
            For i = 0 To UBound(arrData) - 1

                ' Grows the array one slot per record, so index i of the array matches the
                ' Templates item added just below.
                ReDim Preserve msg_Text_Template(i)
                Templates.Items.Add(Mid(arrData(i), 1, InStr(1, arrData(i), "|msg_name|") - 1))
                ' The offset of 10 is the length of "|msg_name|", so the text starts right after
                ' the separator.
                msg_Text_Template(i) = Mid(arrData(i), InStr(1, arrData(i), "|msg_name|") + 10, Len(arrData(i)))

            Next i
            Templates.Visible = True
        Else


            ' Maps the server's status codes to readable text. An empty reply means nothing came
            ' back from the post.
            Select Case strResponse
                Case "000"
                    strErrorMessage = " SMS Messages Sent"

                Case "001"
                    strErrorMessage = "No Balance. Please buy SMS credits from SelvaLia.com"
                Case "002"
                    strErrorMessage = "Invalid User Name"
                Case "003"
                    strErrorMessage = "Invalid Password"
                Case "0110"
                    strErrorMessage = "Your account has been blocked"
                Case "<ERROR>"
                    strErrorMessage = "Error occured while sending SMS messages"
                Case ""
                    strErrorMessage = "Please Check Your Internet Connection & Proxy Settings"
                Case Else
                    strErrorMessage = strResponse
            End Select
            ' Without template data the template list is hidden, and composing still works.
            Templates.Visible = False
        End If
    End Sub
    Private Sub Cancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel.Click

        Me.Close()

    End Sub


    ''' <summary>
    ''' Validates the row selection and the message, then runs SendSMS with a wait cursor. Each
    ''' failed check focuses the field concerned, shows a message and stops before anything is sent.
    ''' </summary>
    Private Sub send_Click(ByVal sender As Object, ByVal e As EventArgs) Handles send.Click

        ' A mobile-number column must be chosen before anything else is checked.
        If Not cmbexcelcol.SelectedIndex = -1 Then
            ' In row-range mode, both start and end rows must be present, numeric and above zero,
            ' and start must not exceed end. These checks let SendSMS read the boxes without
            ' further tests.
            If optRowRange.Checked = True Then
                If Trim(txtStartRow.Text) = "" Then
                    txtStartRow.Text = ""
                    txtStartRow.Focus()
                    ShowMessage("Please Enter Start Row")
                    Exit Sub
                ElseIf Not IsNumeric(Trim(txtStartRow.Text)) Then
                    txtStartRow.Focus()
                    ShowMessage("Start Row Should Be Numeric Only")
                    Exit Sub
                ElseIf Trim(txtStartRow.Text) <= 0 Then
                    txtStartRow.Focus()
                    ShowMessage("Start Row Should Be Greater Than Zero")
                    Exit Sub
                End If


                If Trim(txtEndRow.Text) <> "" Then
                    If Not IsNumeric(Trim(txtEndRow.Text)) Then
                        txtEndRow.Focus()
                        ShowMessage("End Row Should Be Numeric Only")
                        Exit Sub
                    End If
                Else
                    txtEndRow.Text = ""
                    txtEndRow.Focus()
                    ShowMessage("Please Enter End Row")
                    Exit Sub
                End If
                If Trim(txtEndRow.Text) <= 0 Then
                    txtEndRow.Focus()
                    ShowMessage("End Row Should Be Greater Than Zero")
                    Exit Sub
                End If

                If Trim(txtEndRow.Text) <> "" Then
                    ' Compared as Long, so "9" and "10" compare as numbers rather than as text.
                    If CLng(Trim(txtStartRow.Text)) > CLng(Trim(txtEndRow.Text)) Then
                        txtEndRow.Focus()
                        ShowMessage("End Row Should Be Greater Than Start Row")
                        Exit Sub
                    End If
                End If
            End If
            ' A message made only of spaces counts as empty and is cleared.
            If Trim(txtmsg.Text) = "" Then
                txtmsg.Text = ""
                txtmsg.Focus()
                ShowMessage("Please Enter Message")
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor
            SendSMS()
            Me.Cursor = Cursors.Default
        Else

            ShowMessage("Select Mobile Number Column")

        End If

    End Sub

    Private Sub lblMinimise_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblMinimise.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub lblClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles lblClose.Click
        Me.Close()
    End Sub

    Private Sub ListBox1_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles ListBox1.DoubleClick
        Try
            If Me.ListBox1.Items.Count > 0 Then
                If Me.ListBox1.SelectedItems.Count > 0 Then
                    Dim m_Start, m_End As String
                    m_Start = Mid(Me.txtmsg.Text, 1, Me.txtmsg.SelectionStart)
                    m_End = Mid(Me.txtmsg.Text, Me.txtmsg.SelectionStart + 1 + Len(Me.txtmsg.SelectedText))
                    Me.txtmsg.Text = Replace(Me.txtmsg.Text, Me.txtmsg.SelectedText, "")
                    Me.txtmsg.Text = m_Start & "#" & Me.ListBox1.SelectedItem.ToString & "#" & m_End
                    Me.txtmsg.SelectionStart = Len(m_Start & "#" & Me.ListBox1.Text & "#")
                    Me.txtmsg.Focus()
                Else
                    ShowMessage("Select Column From Above List ")
                End If
            End If
        Catch ex As Exception
            ShowMessage(ex.Message)

        End Try
    End Sub
    ''' <summary>
    ''' Shows text in the shared alert form as a modal dialog with only the OK button, then closes
    ''' the form so that the next caller starts fresh.
    ''' </summary>
    Private Sub ShowMessage(ByVal str As String)
        frmValreRiaAlert.rchAlert.Text = str
        frmValreRiaAlert.btnCancel.Visible = False
        frmValreRiaAlert.ShowDialog()
        frmValreRiaAlert.Close()
    End Sub

    ''' <summary>
    ''' Builds and posts the send request. It resolves the row list, hex-encodes the message in
    ''' Arabic mode, finds the #X# tags, collects each row's mobile number and tag values, applies
    ''' length and validity checks, drops duplicate numbers if asked, and reads the server status.
    ''' </summary>
    Public Function SendSMS() As Boolean
        Dim i As UShort
        Dim j As Integer
        Dim q As Integer
        Dim lngRow As Long
        Dim strResponse As String
        Dim strMessage As String = ""
        Dim strNewMobile As String = ""
        Dim strCellData As String = ""
        ' Column names of the tags found in the message, in the order they appear. It stays empty
        ' when the message has no tags.
        Dim arrMessage() As String = {}
        Dim arrMobile() As String = {}
        Dim strCellDataNew As String = ""
        Dim to_continue As Boolean = False
        Dim colData As String = ""
        ' Grid row numbers (1-based) for the row-list mode, filled by Get_ExcelRows.
        Dim arrNumber() As Long = {}
        ' Mode is sent as "X", or as "OLX" when Arabic is selected.
        Dim Mode As String = "X"
        Dim strCommand As String = ""
        Dim tempnewstr As String = ""
        ' Set once the user has agreed to send a long message, so the Yes/No prompt appears at
        ' most once per send.
        Dim Alertflag As Boolean = False
        Dim tempdisplaystring As String = ""
        Dim arrCellData() As String = {}
        Dim arrNewCellData() As String = {}
        ' Per-row lists: mobile numbers, the plain tag values and the name/value strings. With
        ' tags present, they are filled in step, one entry per accepted row.
        Dim arrMessageString As ArrayList
        Dim arrMobileString As ArrayList
        Dim arrCellVal, arrNewCellVal As ArrayList
        arrMessageString = New ArrayList
        arrMobileString = New ArrayList
        arrCellVal = New ArrayList
        arrNewCellVal = New ArrayList

        Try

            ' Exit paths leave this False; only the two Return True lines give True.
            SendSMS = False

            'Variables to Store the STARTROW And ENDROW 
            Dim int_start_row As Long
            Dim int_end_row As Long

            If optRowRange.Checked = True Then
                'Assigning the values of STARTROW And ENDROW 
                int_start_row = txtStartRow.Text
                int_end_row = Val(txtEndRow.Text)

            ElseIf optRows.Checked Then
                If String.IsNullOrEmpty(Trim(txtRows.Text)) Then
                    ShowMessage("Please Enter Row Range To Send SMS")
                    Exit Function
                Else
                    ' For example, "2,4-6" gives {2,4,5,6}. The first row is taken now, and lngRow
                    ' walks the rest.
                    arrNumber = Get_ExcelRows(Trim(txtRows.Text))
                    int_start_row = arrNumber(0)
                    ' Get_ExcelRows returns {0} for a bad entry, and row 0 does not exist, so the
                    ' send stops here.
                    If int_start_row = 0 Then
                        txtRows.Focus()
                        Exit Function
                    End If
                End If
            End If
            strMessage = Trim(txtmsg.Text)
            ' In Arabic mode, the message is sent as hex: every character becomes four hex digits,
            ' except "#X#" tags whose middle character is a column name, which stay plain so the
            ' tag scan below still finds them.
            If frmSendFromExcel.rbArabic.Checked = True Then
                Dim intIterator As Integer = 0
                Dim strHexaSms As String = String.Empty
                Dim blnTagChar As Boolean = False
                If strMessage.Contains("#") = False Then
                    strHexaSms = Get_HexaString(strMessage)
                Else
                    For intIterator = 0 To strMessage.Length - 1
                        If strMessage.Substring(intIterator, 1) = "#" Then

                            ' A "#" with another "#" two places later may be a one-character tag,
                            ' so the middle character is compared with the column names.
                            If intIterator + 2 <= strMessage.Length - 1 Then
                                If strMessage.Substring(intIterator + 2, 1) = "#" Then
                                    'management of very very rare condition //E.G.##
                                    Dim tagmatch As UShort
                                    blnTagChar = False
                                    For tagmatch = 0 To ListBox1.Items.Count - 1
                                        If strMessage.Substring(intIterator + 1, 1) = ListBox1.Items(tagmatch) Then
                                            blnTagChar = True
                                        End If
                                    Next
                                    If blnTagChar = True Then
                                        strHexaSms &= strMessage.Substring(intIterator, 1)
                                        strHexaSms &= strMessage.Substring(intIterator + 1, 1)
                                        strHexaSms &= strMessage.Substring(intIterator + 2, 1)
                                    Else
                                        strHexaSms &= Get_HexaString(strMessage.Substring(intIterator, 1))
                                        strHexaSms &= Get_HexaString(strMessage.Substring(intIterator + 1, 1))
                                        strHexaSms &= Get_HexaString(strMessage.Substring(intIterator + 2, 1))

                                    End If

                                    ' Skips the tag's other two characters; the For adds one more,
                                    ' so scanning goes on after the closing "#".
                                    intIterator = intIterator + 2
                                Else

                                    strHexaSms &= Get_HexaString(strMessage.Substring(intIterator, 1))
                                End If
                            Else
                                strHexaSms &= Get_HexaString(strMessage.Substring(intIterator, 1))
                            End If
                        Else
                            strHexaSms &= Get_HexaString(strMessage.Substring(intIterator, 1))
                        End If
                    Next
                End If
                strMessage = strHexaSms
            End If
            '----------------code to determine the mobile number column----------
            strCommand = Trim(cmbexcelcol.SelectedItem.ToString)
            If strCommand = "" Then
                ShowMessage("Invalid Format At First Row")
                Exit Function
            End If
            ' Next position in arrNumber, since entry 0 was already used as the starting row.
            lngRow = 1
            'To get the first index of "#"
            j = 0
            to_continue = False

            ' Scans the message for tags. Only three-character windows are compared, so just
            ' one-character column names can match. For example, "Hi #A# #B#" with columns A and B
            ' gives {A, B}.
            While True
                'Check whether "#" is available in the Msg 
                If strMessage.IndexOf("#") < 0 Then Exit While

                'Get the first occurrence of "#"
                j = strMessage.IndexOf("#", j)
                If j < 0 Then Exit While
                ' A '#' among the last two characters cannot start a three-character tag.
                If j > strMessage.Length - 3 Then Exit While
                to_continue = False


                'Collect the column names used in the msg 
                With ListBox1
                    For i = 0 To .Items.Count - 1
                        ' Matching ignores case, and the list's own spelling of the name is
                        ' stored, so the name can index the grid columns.
                        If String.Equals(strMessage.Substring(j, 3), "#" & .Items(i) & "#", StringComparison.OrdinalIgnoreCase) Then   'means the matching column name found 
                            ' Each occurrence is added, so a tag used twice appears twice and its
                            ' cell value is sent twice.
                            arrMessageString.Add(.Items(i))
                            to_continue = True
                        End If
                    Next
                End With

                If to_continue Then
                    ' After a match, the scan skips past the whole tag; otherwise it moves on by
                    ' one character.
                    j += 3            'because there are two "#" in the column name so 1+2=3
                Else
                    j += 1
                End If
            End While
            If arrMessageString.Count > 0 Then
                arrMessage = arrMessageString.ToArray(GetType(String))
            End If

            'the while loop which iterates all the rows in the excel sheet
            While True

                strCellData = ""
                If arrMessage.Length > 0 Then
                    '-------  check the column name 

                    For q = 0 To arrMessage.Length - 1
                        ' With no end row, which is the row-list mode, tag collection stops at a
                        ' row whose mobile cell is empty.
                        If int_end_row = 0 Then
                            If frmSendFromExcel.DataGridView1.Rows(int_start_row - 1).Cells(strCommand).Value.ToString = "" Then
                                Exit For
                            End If
                        ElseIf int_start_row - 1 > int_end_row Then
                            Exit For
                        End If

                        ' The first tag of a row starts the three strings, and later tags append
                        ' to them.
                        If Trim(strCellData) = "" Then

                            If frmSendFromExcel.rbArabic.Checked = True Then
                                ' In Arabic mode, cell values are hex-encoded like the message.
                                ' Commas inside a value become Chr(127), so the commas added
                                ' between values stay separators.
                                strCellData = Replace(Get_HexaString(frmSendFromExcel.DataGridView1.Rows(int_start_row - 1).Cells(arrMessage(q)).Value.ToString), ",", Chr(127))
                                ' tempnewstr pairs each tag name with its value as name
                                ' SMSC_CHAR(1) value, with SMSC_CHAR(2) between pairs.
                                tempnewstr = arrMessage(q) & "SMSC_CHAR(1)" & Replace(Get_HexaString(frmSendFromExcel.DataGridView1.Rows(int_start_row - 1).Cells(arrMessage(q)).Value.ToString), ",", Chr(127))
                                ' tempdisplaystring is this row's message with its tags replaced
                                ' by the row's values. It is used only for the length checks.
                                tempdisplaystring = Replace(strMessage, "#" & arrMessage(q) & "#", Replace(Get_HexaString(frmSendFromExcel.DataGridView1.Rows(int_start_row - 1).Cells(arrMessage(q)).Value.ToString), ",", Chr(127)))
                            Else
                                strCellData = Replace(frmSendFromExcel.DataGridView1.Rows(int_start_row - 1).Cells(arrMessage(q)).Value.ToString, ",", Chr(127))
                                tempnewstr = arrMessage(q) & "SMSC_CHAR(1)" & Replace(frmSendFromExcel.DataGridView1.Rows(int_start_row - 1).Cells(arrMessage(q)).Value.ToString, ",", Chr(127))
                                tempdisplaystring = Replace(strMessage, "#" & arrMessage(q) & "#", Replace(frmSendFromExcel.DataGridView1.Rows(int_start_row - 1).Cells(arrMessage(q)).Value.ToString, ",", Chr(127)))
                            End If
                        Else
                            If frmSendFromExcel.rbArabic.Checked = True Then
                                strCellData = strCellData & "," & Replace(Get_HexaString(frmSendFromExcel.DataGridView1.Rows(int_start_row - 1).Cells(arrMessage(q)).Value.ToString), ",", Chr(127))

                                tempnewstr = tempnewstr & "SMSC_CHAR(2)" & arrMessage(q) & "SMSC_CHAR(1)" & Replace(Get_HexaString(frmSendFromExcel.DataGridView1.Rows(int_start_row - 1).Cells(arrMessage(q)).Value.ToString), ",", Chr(127))

                                tempdisplaystring = Replace(tempdisplaystring, "#" & arrMessage(q) & "#", Replace(Get_HexaString(frmSendFromExcel.DataGridView1.Rows(int_start_row - 1).Cells(arrMessage(q)).Value.ToString), ",", Chr(127)))

                            Else
                                strCellData = strCellData & "," & Replace(frmSendFromExcel.DataGridView1.Rows(int_start_row - 1).Cells(arrMessage(q)).Value.ToString, ",", Chr(127))
                                tempnewstr = tempnewstr & "SMSC_CHAR(2)" & arrMessage(q) & "SMSC_CHAR(1)" & Replace(frmSendFromExcel.DataGridView1.Rows(int_start_row - 1).Cells(arrMessage(q)).Value.ToString, ",", Chr(127))
                                tempdisplaystring = Replace(tempdisplaystring, "#" & arrMessage(q) & "#", Replace(frmSendFromExcel.DataGridView1.Rows(int_start_row - 1).Cells(arrMessage(q)).Value.ToString, ",", Chr(127)))

                            End If
                        End If
                    Next
                    ' Within a row, values are separated by Chr(1), which leaves "," free to
                    ' separate rows when the rows are joined below.
                    arrCellVal.Add(Replace(strCellData, ",", Chr(1)))
                    arrNewCellVal.Add(Replace(tempnewstr, ",", Chr(1)))
                Else
                    ' Without tags, every row sends the same message, so its length is the
                    ' message's own length.
                    tempdisplaystring = strMessage
                End If


                ' The mobile cell must be non-empty and numeric; otherwise the send stops with a
                ' message naming the column and row.
                If Not frmSendFromExcel.DataGridView1.Rows(int_start_row - 1).Cells(strCommand).Value.ToString = "" And IsNumeric(frmSendFromExcel.DataGridView1.Rows(int_start_row - 1).Cells(strCommand).Value) Then
                    arrMobileString.Add(frmSendFromExcel.DataGridView1.Rows(int_start_row - 1).Cells(strCommand).Value.ToString)

                Else

                    If optRowRange.Checked = True Then
                        If int_end_row = 0 Then
                            If q = 0 Then
                                If arrMobileString.Count = 0 Then
                                    ShowMessage("Invalid Mobile Number In Column Of " & strCommand & int_start_row - 1)
                                End If
                                Exit While
                            End If
                        ElseIf int_start_row > int_end_row Then
                            Exit While
                        End If
                    End If
                    ShowMessage("Invalid Mobile Number In Column Of " & strCommand & int_start_row - 1)
                    Exit Function
                End If

                'alerting if the sms msg is greater than 460 charector-----sms alert
                If frmSendFromExcel.rbArabic.Checked = True Then
                    ' Arabic text is measured in hex digits, four per character, so 280 digits is
                    ' 70 characters. For example, 71 characters give 284 digits, which asks to
                    ' send as a long SMS, and more than 2000 digits stops the send.
                    If Len(tempdisplaystring) > 280 And Len(tempdisplaystring) <= 2000 Then
                        If Not Alertflag Then
                            'this is for sms alert
                            frmValreRiaAlert.rchAlert.Text = "SMS Message Contains More Than 70 Characters, You want to send Long SMS"
                            frmValreRiaAlert.btnCancel.Visible = True
                            frmValreRiaAlert.btnCancel.Text = "No"
                            frmValreRiaAlert.btnOk.Text = "Yes"
                            frmValreRiaAlert.btnOk.DialogResult = Windows.Forms.DialogResult.Yes
                            frmValreRiaAlert.btnCancel.DialogResult = Windows.Forms.DialogResult.No
                            ' Only Yes goes on; No and the close box (Cancel) end the send. The prompt
                            ' is closed either way, so later alerts open with their own captions.
                            If frmValreRiaAlert.ShowDialog <> Windows.Forms.DialogResult.Yes Then
                                frmValreRiaAlert.Close()
                                Exit Function
                            Else
                                frmValreRiaAlert.Close()
                                Alertflag = True
                            End If

                        End If
                    ElseIf Len(tempdisplaystring) > 2000 Then
                        ShowMessage("sms message contains more than 188 characters for the row(" & int_start_row - 1 & ")")
                        Exit Function
                    End If
                Else
                    ' Plain text asks for confirmation above 160 characters and stops above 460,
                    ' checked on each row's filled-in text.
                    If Len(tempdisplaystring) > 160 And Len(tempdisplaystring) <= 460 Then
                        If Not Alertflag Then
                            'this is for sms alert
                            frmValreRiaAlert.rchAlert.Text = "SMS Message Contains More Than 160 Characters, You want to send Long SMS"
                            frmValreRiaAlert.btnCancel.Visible = True
                            frmValreRiaAlert.btnCancel.Text = "No"
                            frmValreRiaAlert.btnOk.Text = "Yes"
                            frmValreRiaAlert.btnOk.DialogResult = Windows.Forms.DialogResult.Yes
                            frmValreRiaAlert.btnCancel.DialogResult = Windows.Forms.DialogResult.No
                            ' Only Yes goes on; No and the close box (Cancel) end the send. The prompt
                            ' is closed either way, so later alerts open with their own captions.
                            If frmValreRiaAlert.ShowDialog <> Windows.Forms.DialogResult.Yes Then
                                frmValreRiaAlert.Close()
                                Exit Function
                            Else
                                frmValreRiaAlert.Close()
                                Alertflag = True
                            End If

                        End If
                    ElseIf Len(tempdisplaystring) > 460 Then
                        ShowMessage("SMS Message Contains More Than 460 Characters For The Row(" & int_start_row - 1 & ")")
                        Exit Function
                    End If
                End If
                ' A row whose filled-in message is blank stops the whole send.
                If Len(Trim(tempdisplaystring)) <= 0 Then
                    ShowMessage("SMS Message Is Empty For The Row(" & int_start_row - 1 & ")")
                    Exit Function
                End If

                'to check whether the end line is obtained if it is full then exit the loop
                If optRowRange.Checked = True Then
                    ' Range mode ends once the end row has been handled; otherwise the next grid
                    ' row is taken.
                    If int_start_row >= int_end_row Then
                        Exit While
                    Else
                        int_start_row += 1
                    End If
                End If

                'for selecting by rows will comeinto the following loop

                If optRows.Checked = True Then

                    ' Row-list mode ends once every listed row has been handled.
                    If lngRow > UBound(arrNumber) Then
                        Exit While
                    End If

                    int_start_row = arrNumber(lngRow)
                    lngRow += 1
                End If
            End While
            ' The Yes/No prompt above is closed once answered; this sets the captions that the
            ' messages below show.
            frmValreRiaAlert.btnCancel.Text = "Cancel"
            frmValreRiaAlert.btnOk.Text = "Ok"
            ' With Distinct checked, a repeated number is dropped together with its row's cell
            ' data, so each number keeps the data of its first row.
            If chk_distinct.Checked Then
                ' Walks backwards so that removing an entry does not shift the indexes still to be
                ' checked. An earlier occurrence means this one is a repeat; for example, {111,
                ' 222, 111} loses index 2.
                For q = arrMobileString.Count - 1 To 1 Step -1
                    If arrMobileString.IndexOf(arrMobileString(q)) < q Then
                        arrMobileString.RemoveAt(q)
                        ' The cell lists are empty when the message has no tags, so they are
                        ' trimmed only when they hold that row.
                        If arrCellVal.Count > q Then
                            arrCellVal.RemoveAt(q)
                            arrNewCellVal.RemoveAt(q)
                        End If
                    End If
                Next
            End If
            If arrCellVal.Count > 0 Then
                arrCellData = arrCellVal.ToArray(GetType(String))
                arrNewCellData = arrNewCellVal.ToArray(GetType(String))

            End If

            If arrMobileString.Count > 0 Then
                arrMobile = arrMobileString.ToArray(GetType(String))
            End If

            ' Mobile numbers are sent as one comma-separated list, in the same order as the row
            ' entries in celldata.
            strNewMobile = String.Join(",", arrMobile)

            If arrCellData.Length > 0 Then
                ' Rows are joined by "," in celldata and by "SMSC_CHAR(127)" in celldata_new.
                colData = String.Join(",", arrCellData)
                strCellDataNew = String.Join("SMSC_CHAR(127)", arrNewCellData)
            End If

            'Calling the Post Script


            If Trim(strNewMobile) <> "" Then

                If frmSendFromExcel.rbArabic.Checked = True Then
                    Mode = "OLX"
                End If

                ' Supplies the installation id that the server checks. The server's reply code 6
                ' below is reported as an invalid installation.
                Dim mysetting As New My.MySettings

                ' Repeated numbers and their rows' cell data were already dropped above, so this
                ' leaves the list as it is.
                If chk_distinct.Checked Then
                    Dim objgetDistinct As New getDistinctNos
                    strNewMobile = objgetDistinct.DistinctNumbersString(strNewMobile.Trim)
                End If

                ' Every value is URL-encoded, so commas, "#" and the control characters in the
                ' data survive the form post.
                strCommand = "UserName=" & HttpUtility.UrlEncode(GlobalModule.gstrSelvaLiaUserName) & "&" & _
                            "password=" & HttpUtility.UrlEncode(GlobalModule.gstrSelvaLiaUserPasswd) & "&installId=" & HttpUtility.UrlEncode(mysetting.InstallId) & "&" _
                            & "To=" & HttpUtility.UrlEncode(strNewMobile) & "&celldata=" & HttpUtility.UrlEncode(colData) & "&celldata_new=" & HttpUtility.UrlEncode(strCellDataNew) & "&message=" & HttpUtility.UrlEncode(strMessage) & "&Mode=" & HttpUtility.UrlEncode(Mode)
                Dim objPostInfo As New ClsPostInfo(GlobalModule.gstrServerIp, GlobalModule.gstrServerPort)

                strResponse = objPostInfo.PostInfo("SMS_ComposeExcel_v1.asp", strCommand)
                ' Transport errors come back as plain text. Otherwise the reply should be a status
                ' wrapped in outer tags, or in a further <Login> block when login fails.
                Select Case strResponse
                    Case "Request Timed Out"
                    Case "Page Cannot Be Found"
                    Case "Error connecting to Site"
                        ShowMessage(strResponse)
                        Exit Function
                    Case Else
                        'Using strResponse
                        '0=Success 
                        '1=Credits Expired 
                        '2=Credits Insufficient 
                        '3=No Balance
                        'Check for Return Status For The SMS
                        If strResponse.StartsWith("<ERROR>") Then
                            ShowMessage(strResponse)
                            Exit Function
                        End If

                        strResponse = strResponse.Trim

                        ' A reply that lacks either outer tag is rejected before anything else is
                        ' read from it.
                        If Not strResponse.StartsWith("<SelvaLia>") Or Not strResponse.EndsWith("</SelvaLia>") Then
                            ShowMessage("Invalid Data Received")
                            Exit Function
                        End If

                        strResponse = strResponse.Replace("<SelvaLia>", "")
                        strResponse = strResponse.Replace("</SelvaLia>", "")

                        ' A <Login> block carries a login failure code. Each case, including
                        ' unknown codes, stops the send with a message.
                        If strResponse.StartsWith("<Login>") Then
                            strResponse = strResponse.Replace("<Login>", "")
                            strResponse = strResponse.Replace("</Login>", "")
                            Select Case CInt(strResponse)
                                Case 2
                                    ShowMessage("Invalid UserName")
                                    Exit Function
                                Case 3
                                    ShowMessage("Invalid Password")
                                    Exit Function
                                Case 110
                                    ShowMessage("Account Blocked")
                                    Exit Function
                                Case 6
                                    ShowMessage("Invalid Installation.Please Contact ValreRia")
                                    Exit Function
                                Case Else
                                    ShowMessage("Cannot Proceed.Please Try Later")
                                    Exit Function

                            End Select
                        Else
                            ' Converting through CInt and storing back in the string normalises
                            ' the status, so "000" becomes "0" and matches the cases below. A
                            ' non-numeric status throws and ends up in the Catch.
                            strResponse = CInt(strResponse)
                        End If

                End Select

                Select Case strResponse
                    Case "0"
                        ' The sent count is the number of commas in the mobile list plus one.
                        ShowMessage(UBound(Split(strNewMobile, ",")) + 1 & " Message(s) Sent Successfully")
                        GlobalModule.gboolSendSMS = False
                        Exit Function
                    Case "1"
                        ShowMessage("Credits Expired")
                    Case "2"
                        ShowMessage("Total Credits Insufficient")
                    Case "3"
                        ShowMessage("No Balance")
                    Case "420"
                        ShowMessage("Internal Server Error")
                    Case Else
                        ShowMessage("Temporary Problem Encountered")

                End Select
                Return True

            Else
                ShowMessage("0 SMS Messages Sent")
                Return True
            End If
        Catch ex As Exception
            ShowMessage(ex.Message)

        Finally
            ' Resets the cursor on every exit, including early Exit Function paths and exceptions.
            Me.Cursor = Cursors.Default

            Erase arrMessage
            Erase arrNumber

        End Try

    End Function
    ''' <summary>
    ''' Turns a row list such as "2,4-6" into {2,4,5,6}. A reversed range or any entry that throws
    ''' returns {0}, which SendSMS treats as a stop; for example, the empty item in "3,,5" throws.
    ''' </summary>
    Private Function Get_ExcelRows(ByVal strRows As String) As Long()
        Dim lngIndex As Long
        Dim arrNumber() As Long
        Dim i As Long
        Dim arr_Numbers As New ArrayList
        Dim arr_Invalid_rows As New ArrayList
        Dim invalid_row As Long = 0
        Try
            Dim arr_Rows() As String = Split(strRows, ",")
            For i = 0 To UBound(arr_Rows)
                ' The search starts at index 1, so a "-" in the first position is not read as a
                ' range.
                If arr_Rows(i).IndexOf("-", 1) > 0 Then
                    'if row has range like 4-12
                    If CLng(Mid(arr_Rows(i), 1, InStr(1, arr_Rows(i), "-") - 1)) > CLng(Mid(arr_Rows(i), InStr(1, arr_Rows(i), "-") + 1)) Then
                        'Invalid row entered so stop here
                        ShowMessage("Invalid Row Range: " & arr_Rows(i))
                        ' Only a reversed range shows a message. Both failure paths return the
                        ' single value 0.
                        arr_Invalid_rows.Add(invalid_row)
                        arrNumber = arr_Invalid_rows.ToArray(GetType(Long))
                        Return arrNumber
                    End If
                    Dim i_start_row As Long = CLng(Mid(arr_Rows(i), 1, InStr(1, arr_Rows(i), "-") - 1))
                    Dim i_end_row As Long = CLng(Mid(arr_Rows(i), InStr(1, arr_Rows(i), "-") + 1))
                    For lngIndex = i_start_row To i_end_row
                        arr_Numbers.Add(lngIndex)
                    Next

                Else
                    ' A single row becomes a one-step loop, so it is added exactly like a range of
                    ' one.
                    For lngIndex = CLng(arr_Rows(i)) To CLng(arr_Rows(i))
                        arr_Numbers.Add(lngIndex)
                    Next
                End If

            Next
            arr_Rows = Nothing
            arrNumber = arr_Numbers.ToArray(GetType(Long))
        Catch ex As Exception
            arr_Invalid_rows.Add(invalid_row)
            arrNumber = arr_Invalid_rows.ToArray(GetType(Long))
        End Try
        Return arrNumber

    End Function

    ''' <summary>
    ''' Encodes each UTF-16 character as four uppercase hex digits, zero-padded on the left. For
    ''' example, "A" gives "0041", and an empty string gives "".
    ''' </summary>
    Private Function Get_HexaString(ByVal strmsg As String) As String
        Dim coversionChar() As Char = strmsg.ToCharArray
        Dim messageString As String = ""
        Dim loopCounter As Long = 0
        For loopCounter = 0 To coversionChar.Length - 1
            ' Prefixing "0000" and keeping the last four digits pads short codes; "41" becomes
            ' "00000041", and the last four digits are "0041".
            messageString = messageString & ("0000" & Hex(AscW(coversionChar(loopCounter)))).Substring(("0000" & Hex(AscW(coversionChar(loopCounter)))).Length - 4, 4)
        Next
        Return messageString
    End Function
    ''' <summary>
    ''' While the form is minimised, it shows the caption and no control box; back in the normal
    ''' state, the caption is cleared and the control box returns.
    ''' </summary>
    Private Sub frmComposeExcel_LocationChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.LocationChanged
        Try
            If Me.WindowState = FormWindowState.Normal Then
                Me.ControlBox = True
                Me.Text = ""

            ElseIf Me.WindowState = FormWindowState.Minimized Then
                Me.ControlBox = False
                Me.Text = "SendSMS From Excel"

            End If
        Catch ex As Exception
            ShowMessage(ex.Message)
        End Try
    End Sub

    Private Sub frmComposeExcel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If (e.Button = MouseButtons.Left) Then
            ' The click point is stored negated so that MouseMove can add it to the cursor
            ' position directly. For example, a click at (30,10) with the cursor at screen
            ' (500,300) puts the form at (470,290).
            mouseOffset = New Point(-e.X, -e.Y)
            IsMouseDown = True
        End If
    End Sub

    Private Sub frmComposeExcel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        If IsMouseDown Then
            ' Set our location.
            Dim nLoc As Point = Control.MousePosition
            nLoc.Offset(mouseOffset.X, mouseOffset.Y)

            Me.Location = nLoc
        End If
    End Sub

    Private Sub frmComposeExcel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        If (e.Button = MouseButtons.Left) Then
            IsMouseDown = False
        End If
    End Sub


    Private Sub txtmsg_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtmsg.TextChanged
        ' Shows the current character count of the message as typed, before any tags are filled
        ' in.
        lblcount.Text = txtmsg.Text.Length
    End Sub

    ''' <summary>
    ''' Checked shows the name box and Save button; unchecked brings back the template list and
    ''' Delete.
    ''' </summary>
    Private Sub CheckBox_Save_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox_Save.CheckedChanged
        If CheckBox_Save.Checked = True Then
            TextBox_save.Visible = True
            Panel_Templates.Visible = False
            command_Save.Visible = True
            command_Delete.Visible = False
        Else
            TextBox_save.Visible = False
            Panel_Templates.Visible = True
            command_Save.Visible = False
            command_Delete.Visible = True
        End If
    End Sub

    Private Sub Templates_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Templates.SelectedIndexChanged
        ' Relies on msg_Text_Template having an entry at every index of Templates.
        If Templates.SelectedIndex >= 0 Then txtmsg.Text = msg_Text_Template(Templates.SelectedIndex)
    End Sub

    Private Sub command_Delete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles command_Delete.Click
        Dim objPostInfo As ClsPostInfo

        Dim strPostCommand As String
        Dim strResponse As String
        Dim strErrorMessage As String

        ' Templates.Text is the name sent to the server and the item removed locally, so a blank
        ' name is rejected before asking.
        If Templates.Text = "" Then
            ShowMessage("Please Select Message Name!!!")
            Exit Sub

        End If

        If MsgBox("Do You Really Want To Delete '" & Templates.Text & "'", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "SendSms") = MsgBoxResult.Yes Then
            strPostCommand = "User=" & HttpUtility.UrlEncode(GlobalModule.gstrSelvaLiaUserName) & "&Ver=" & "1.3" & _
                             "&passwd=" & HttpUtility.UrlEncode(GlobalModule.gstrSelvaLiaUserPasswd) & "&MsgName=" & HttpUtility.UrlEncode(Templates.Text) & "&delete=" & "Y"

            objPostInfo = New ClsPostInfo(GlobalModule.gstrServerIp, GlobalModule.gstrServerPort)

            strResponse = objPostInfo.PostInfo("SaveUserMessageExcel07.asp", strPostCommand)
            Select Case strResponse
                Case "000"
                    strErrorMessage = " SMS Messages Sent"
                Case "001"
                    strErrorMessage = "No Balance. Please buy SMS credits"
                Case "002"
                    strErrorMessage = "Invalid User Name"
                Case "003"
                    strErrorMessage = "Invalid Password"
                Case "0110"
                    strErrorMessage = "Your account has been blocked"
                Case "<ERROR>"
                    strErrorMessage = "Error occured while sending SMS messages"
                Case Else
                    strErrorMessage = strResponse
            End Select
            If strResponse = "Successfully Deleted!!!" Then
                ' The text entry is removed before the list item, because IndexOf(Templates.Text)
                ' must still find the item to know which index to drop.
                msg_Text_Template = msg_Text_Template.Where(Function(strText, n) n <> Templates.Items.IndexOf(Templates.Text)).ToArray
                Templates.Items.Remove(Templates.Text)
            End If

            MsgBox(strResponse, MsgBoxStyle.Information, "SendSms")

        End If


    End Sub
    Private Sub command_Save_Click(ByVal sender As Object, ByVal e As EventArgs) Handles command_Save.Click
        Dim objPostInfo As ClsPostInfo

        Dim strPostCommand As String
        Dim strResponse As String

        If txtmsg.Text = "" Then
            ShowMessage("There is no SMS message found!!!")
            Exit Sub

        End If

        ' The placeholder "Enter Msg Name" counts as no name.
        If TextBox_save.Text = "" Or TextBox_save.Text = "Enter Msg Name" Then
            ShowMessage("Please Provide Msg Name!!")
            TextBox_save.Focus()
            Exit Sub

        End If
        strPostCommand = "User=" & HttpUtility.UrlEncode(GlobalModule.gstrSelvaLiaUserName) & "&Ver=" & "1.3" & _
                         "&passwd=" & HttpUtility.UrlEncode(GlobalModule.gstrSelvaLiaUserPasswd) & "&MsgName=" & HttpUtility.UrlEncode(TextBox_save.Text) & "&SaveMsg=" & HttpUtility.UrlEncode(txtmsg.Text)

        objPostInfo = New ClsPostInfo(GlobalModule.gstrServerIp, GlobalModule.gstrServerPort)

        strResponse = objPostInfo.PostInfo("SaveUserMessageExcel07.asp", strPostCommand)


        MsgBox(strResponse, MsgBoxStyle.Information, "SendSms")
        ' Any reply containing "Success" updates the local list; other replies are only shown.
        If InStr(strResponse, "Success") Then
            TextBox_save.Visible = False
            command_Save.Visible = False

            Panel_Templates.Visible = True
            Templates.Visible = True
            command_Delete.Visible = True
            ' The array is grown and filled at Items.Count before the item is added, so the text
            ' lands at the index the new item takes. For example, with 3 templates, slot 3 gets
            ' the text and the new item becomes index 3.
            ReDim Preserve msg_Text_Template(Templates.Items.Count)
            msg_Text_Template(Templates.Items.Count) = txtmsg.Text
            Templates.Items.Add(TextBox_save.Text)

            TextBox_save.Text = ""
            ' Unchecking runs CheckBox_Save_CheckedChanged, which brings back the template panel
            ' and Delete.
            CheckBox_Save.Checked = False
        End If


    End Sub
    ''' <summary>
    ''' Same four-hex-digit encoding as Get_HexaString, except that empty or blank input becomes a
    ''' single space, giving "0020".
    ''' </summary>
    Private Function conStringToHex(ByVal str1 As String) As String
        Dim i_counter As Integer = 0
        Dim str_dest As String = ""
        Dim str4 As String = ""

        If Trim("" & str1) = "" Then str1 = Space(1)
        For i_counter = 1 To str1.Length
            str4 = "0000" & Hex(AscW(Mid(str1, i_counter, 1)))
            ' Mid from Length - 3 keeps the last four characters, which are the zero-padded code.
            str_dest = str_dest & Mid(str4, str4.Length - 3)
        Next i_counter

        Return str_dest
    End Function

    ''' <summary>
    ''' Reads two hex digits at a time as one character code. For example, "4142" gives "AB".
    ''' </summary>
    Public Function GetStringFromHex(ByVal str1 As String) As String
        Dim i As Short = 0
        Dim str_res As String = ""
        Dim str_len As Short
        str_len = str1.Length

        For i = 1 To str_len Step 2
            str_res = str_res & Chr(CLng("&H" & Mid(str1, i, 2)))
        Next i

        Return str_res
    End Function


End Class
