Option Explicit On 
Imports System
Imports Microsoft.Win32.Registry
Imports System.Security.Cryptography
Module GlobalModule

    Public gstrServerIp As String = ""
    Public gstrServerPort As String = ""

    Public gstrSelvaLiaUserName As String = ""
    Public gstrSelvaLiaUserPasswd As String = ""
    Public gboolMDIForm As Boolean = False
    Public gboolSendSMS As Boolean = False
    Public gboolArabicSMS As Boolean = False
    Public gboolschedulerSMS As Boolean = False

#Region "Functions"

    ''' <summary>
    ''' Entries are compared as exact strings, so " 5" and "5" do not match. A single entry returns
    ''' False, and so does a list with no repeats.
    ''' </summary>
    Public Function IsDuplicateMNOs(ByVal strMNOs As String) As Boolean


        Dim l_i_MNOs As Long
        Dim l_j_MNOs As Long

        Dim strArMNOs() As String
        strArMNOs = Split(strMNOs, ",")
        If UBound(strArMNOs) < 1 Then
            IsDuplicateMNOs = False
            Exit Function
        End If
        For l_i_MNOs = 0 To UBound(strArMNOs)
            For l_j_MNOs = l_i_MNOs + 1 To UBound(strArMNOs)
                If strArMNOs(l_i_MNOs) = strArMNOs(l_j_MNOs) Then
                    IsDuplicateMNOs = True
                    Exit Function
                End If
            Next l_j_MNOs
        Next l_i_MNOs
    End Function

    ''' <summary>
    ''' Returns 2 for a non-numeric entry, 1 for an entry shorter than 10 characters and 0
    ''' otherwise; the first such entry decides.
    ''' </summary>
    Public Function MNOSLENGTH(ByVal strMNOs As String) As Integer
        Dim RetVal As Integer = 0
        Dim l_i_MNOs As Long
        Dim strArMNOs() As String
        strArMNOs = Split(strMNOs, ",")
        If UBound(strArMNOs) < 0 Then
            MNOSLENGTH = 0
            Exit Function
        End If
        For l_i_MNOs = 0 To UBound(strArMNOs)
            If Not IsNumeric(strArMNOs(l_i_MNOs)) Then
                RetVal = 2
            ElseIf strArMNOs(l_i_MNOs).Length < 10 Then
                RetVal = 1
            Else
                RetVal = 0
            End If
            If RetVal <> 0 Then Exit For
        Next
        Return RetVal
    End Function
    ''' <summary>
    ''' The address is fixed here and not read from settings; the port is the number 80, stored in
    ''' the string field as "80".
    ''' </summary>
    Public Sub getserveripport()
        gstrServerIp = "http://www.selvalia.com"
        gstrServerPort = 80
    End Sub
    ''' <summary>
    ''' This only sets the module fields; nothing here saves the credentials.
    ''' </summary>
    Public Sub SetUserNamePassword(ByVal UserName As String, ByVal Password As String)

        gstrSelvaLiaUserName = UserName
        gstrSelvaLiaUserPasswd = Password

    End Sub
    ''' <summary>
    ''' The text shown for the account error code of a &lt;Login&gt; reply.
    ''' </summary>
    Public Function LoginErrorText(ByVal intErrorCode As Integer) As String
        Select Case intErrorCode
            Case 2
                Return "Invalid UserName"
            Case 3
                Return "Invalid Password"
            Case 110
                Return "Account Blocked"
            Case 6
                Return "Invalid Installation.Please Contact ValreRia"
            Case Else
                Return "Cannot Proceed.Please Try Later"
        End Select
    End Function
    ''' <summary>
    ''' The text shown for a reply to a send to strNumbers, read as the main window reads it;
    ''' strDone completes the success text, as in "2 Message(s) Sent Successfully". A timeout or a
    ''' missing page reaches the status Select as it is, which returns it.
    ''' </summary>
    Public Function SendReplyText(ByVal strResponse1 As String, ByVal strNumbers As String, ByVal strDone As String) As String
        Select Case strResponse1
            Case "Request Timed Out"
                GoTo L1
            Case "Page Cannot Be Found"
                GoTo L1
            Case "Error connecting to Site"
                Return strResponse1
        End Select
        If strResponse1.StartsWith("<ERROR>") Or strResponse1.StartsWith("You can send SMS") Then
            Return strResponse1
        End If
        strResponse1 = strResponse1.Trim()
        If strResponse1.StartsWith("<SelvaLia>") = False Or strResponse1.EndsWith("</SelvaLia>") = False Then
            Return strResponse1
        End If
        strResponse1 = strResponse1.Replace("<SelvaLia>", "")
        strResponse1 = strResponse1.Replace("</SelvaLia>", "")
        If strResponse1.StartsWith("<Login>") Then
            strResponse1 = strResponse1.Replace("<Login>", "")
            strResponse1 = strResponse1.Replace("</Login>", "")
            Return LoginErrorText(CInt(strResponse1))
        End If
        strResponse1 = CStr(CInt(strResponse1))
L1:
        Select Case strResponse1
            Case "Request Timed Out", "Page Cannot Be Found"
                Return strResponse1
            Case 0
                Return UBound(Split(Trim(strNumbers), ",")) + 1 & " Message(s) " & strDone & " Successfully"
            Case 1
                Return "Credits Expired"
            Case 2
                Return "Total Credits Insufficient"
            Case 3
                Return "No Balance"
            Case 420
                Return "Internal Server Error"
            Case Else
                Return "Temporary Problem Encountered"
        End Select
    End Function
    ''' <summary>
    ''' Checks a send as the main window does: numbers given and valid, a message, at most 460
    ''' characters, and Yes to the long-SMS prompt above 160. Shows the refusal and returns False
    ''' when the send must stop.
    ''' </summary>
    Public Function ConfirmSend(ByVal txtNumbers As TextBox, ByVal txtMessage As TextBox) As Boolean
        Dim strMessage As String = Trim(txtMessage.Text)
        frmValreRiaAlert.btnCancel.Visible = False
        If Trim(txtNumbers.Text) = "" Then
            txtNumbers.Focus()
            frmValreRiaAlert.rchAlert.Text = "Please enter mobile number(s)"
        ElseIf MNOSLENGTH(txtNumbers.Text.Trim()) = 1 Then
            txtNumbers.Focus()
            frmValreRiaAlert.rchAlert.Text = "Mobile Number Should Not be less than 10 digits"
        ElseIf MNOSLENGTH(txtNumbers.Text.Trim()) = 2 Then
            txtNumbers.Focus()
            frmValreRiaAlert.rchAlert.Text = "Enter Valid Numeric Mobile Number"
        ElseIf strMessage = "" Then
            txtMessage.Focus()
            frmValreRiaAlert.rchAlert.Text = "Please enter message"
        ElseIf Len(strMessage) > 460 Then
            frmValreRiaAlert.rchAlert.Text = "SMS Message Contains More Than 460 Characters "
        ElseIf Len(strMessage) > 160 Then
            frmValreRiaAlert.rchAlert.Text = "SMS Message Contains More Than 160 Characters , You want to send Long SMS"
            frmValreRiaAlert.btnCancel.Visible = True
            frmValreRiaAlert.btnCancel.Text = "No"
            frmValreRiaAlert.btnOk.Text = "Yes"
            frmValreRiaAlert.btnOk.DialogResult = System.Windows.Forms.DialogResult.Yes
            frmValreRiaAlert.btnCancel.DialogResult = System.Windows.Forms.DialogResult.No
        Else
            Return True
        End If
        ' Only Yes goes on; OK on a refusal, No and the close box stop. The alert is closed
        ' either way, so the next one opens with its own captions.
        ConfirmSend = (frmValreRiaAlert.ShowDialog() = System.Windows.Forms.DialogResult.Yes)
        frmValreRiaAlert.Close()
    End Function
#End Region

End Module
