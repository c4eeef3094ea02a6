''' <summary>
''' Loads the stored sender name and number into two text boxes when the form opens, and on save
''' checks them in order, writes them back through application settings and closes. Every outcome is
''' shown through ShowMessage, which opens a shared alert form modally with its cancel button
''' hidden.
''' </summary>
Public Class frmsenderid
    
    Private Sub Butsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Butsave.Click
        Dim mysettings As New My.MySettings
        ' Checks run in order and only the first failure is reported; a blank name with number
        ' "12a" shows only the name message.
        If String.IsNullOrEmpty(txtGSMsndname.Text.Trim) Then
            txtGSMsndname.Focus()
            ShowMessage("Sender Name Cannot Be Empty")
        ElseIf String.IsNullOrEmpty(txtcdmanum.Text.Trim) Then
            txtcdmanum.Focus()
            ShowMessage("CDMA Number Cannot Be Empty")
        ElseIf txtcdmanum.Text.Trim Like "*[!0-9]*" Then
            ' Digits only: signs, decimals and exponents are refused.
            ShowMessage("Sender Number Should Be Numberic For CDMA Mobiles")
            txtcdmanum.Focus()
        ElseIf String.Equals(txtGSMsndname.Text, mysettings.SenderName) And _
            String.Equals(txtcdmanum.Text, mysettings.SenderNum) Then
            ShowMessage("Current Values Already Saved")
            txtGSMsndname.SelectAll()
            txtGSMsndname.Focus()
        Else

            With mysettings
                .SenderName = txtGSMsndname.Text
                .SenderNum = txtcdmanum.Text
                ' Persisting here is what lets the load handler show these values next time.
                .Save()
            End With
            mysettings = Nothing
            ShowMessage("Successfully Saved Sender Settings")
            Me.Close()
        End If

    End Sub

    Private Sub ButCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButCancel.Click
        Me.Close()
    End Sub

    Private Sub frmsenderid_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim mysettings As New My.MySettings
        txtGSMsndname.Text = mysettings.SenderName
        txtcdmanum.Text = mysettings.SenderNum
        mysettings = Nothing
    End Sub
    Private Sub ShowMessage(ByVal str As String)
        frmValreRiaAlert.rchAlert.Text = str
        frmValreRiaAlert.btnCancel.Visible = False
        ' Blocks until the user dismisses the alert, so the caller's focus and close steps wait
        ' for it.
        frmValreRiaAlert.ShowDialog()
        frmValreRiaAlert.Close()
    End Sub
End Class
