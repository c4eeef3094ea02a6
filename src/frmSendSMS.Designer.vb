<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSendSMS
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSendSMS))
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnMsgclear = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.But_Submit = New System.Windows.Forms.Button
        Me.But_Cancel = New System.Windows.Forms.Button
        Me.txtSndNum = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.chk_distinct = New System.Windows.Forms.CheckBox
        Me.PBPhoneBook = New System.Windows.Forms.PictureBox
        Me.txtSndmsg = New System.Windows.Forms.TextBox
        Me.labmsgcount = New System.Windows.Forms.Label
        Me.labMsg = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.PBPhoneBook, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "To"
        '
        'btnMsgclear
        '
        Me.btnMsgclear.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.btnMsgclear.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnMsgclear.FlatAppearance.BorderSize = 2
        Me.btnMsgclear.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnMsgclear.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMsgclear.ForeColor = System.Drawing.Color.White
        Me.btnMsgclear.Location = New System.Drawing.Point(161, 5)
        Me.btnMsgclear.Name = "btnMsgclear"
        Me.btnMsgclear.Size = New System.Drawing.Size(65, 23)
        Me.btnMsgclear.TabIndex = 1
        Me.btnMsgclear.Text = "Clear"
        Me.btnMsgclear.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.btnMsgclear)
        Me.Panel1.Controls.Add(Me.But_Submit)
        Me.Panel1.Controls.Add(Me.But_Cancel)
        Me.Panel1.Location = New System.Drawing.Point(6, 260)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(388, 34)
        Me.Panel1.TabIndex = 1
        '
        'But_Submit
        '
        Me.But_Submit.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.But_Submit.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.But_Submit.FlatAppearance.BorderSize = 2
        Me.But_Submit.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.But_Submit.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.But_Submit.ForeColor = System.Drawing.Color.White
        Me.But_Submit.Location = New System.Drawing.Point(92, 5)
        Me.But_Submit.Name = "But_Submit"
        Me.But_Submit.Size = New System.Drawing.Size(65, 23)
        Me.But_Submit.TabIndex = 0
        Me.But_Submit.Text = "Send"
        Me.But_Submit.UseVisualStyleBackColor = False
        '
        'But_Cancel
        '
        Me.But_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.But_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.But_Cancel.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.But_Cancel.FlatAppearance.BorderSize = 2
        Me.But_Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.But_Cancel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.But_Cancel.ForeColor = System.Drawing.Color.White
        Me.But_Cancel.Location = New System.Drawing.Point(230, 5)
        Me.But_Cancel.Name = "But_Cancel"
        Me.But_Cancel.Size = New System.Drawing.Size(65, 23)
        Me.But_Cancel.TabIndex = 2
        Me.But_Cancel.Text = "Cancel"
        Me.But_Cancel.UseVisualStyleBackColor = False
        '
        'txtSndNum
        '
        Me.txtSndNum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSndNum.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSndNum.Location = New System.Drawing.Point(12, 28)
        Me.txtSndNum.Multiline = True
        Me.txtSndNum.Name = "txtSndNum"
        Me.txtSndNum.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSndNum.Size = New System.Drawing.Size(250, 56)
        Me.txtSndNum.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.chk_distinct)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.PBPhoneBook)
        Me.Panel2.Controls.Add(Me.txtSndNum)
        Me.Panel2.Controls.Add(Me.txtSndmsg)
        Me.Panel2.Controls.Add(Me.labmsgcount)
        Me.Panel2.Controls.Add(Me.labMsg)
        Me.Panel2.Location = New System.Drawing.Point(6, 10)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(388, 250)
        Me.Panel2.TabIndex = 0
        '
        'chk_distinct
        '
        Me.chk_distinct.AutoSize = True
        Me.chk_distinct.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.chk_distinct.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_distinct.ForeColor = System.Drawing.Color.Black
        Me.chk_distinct.Location = New System.Drawing.Point(12, 90)
        Me.chk_distinct.Name = "chk_distinct"
        Me.chk_distinct.Size = New System.Drawing.Size(142, 17)
        Me.chk_distinct.TabIndex = 3
        Me.chk_distinct.Text = "Ignore Duplicates"
        Me.chk_distinct.UseVisualStyleBackColor = False
        '
        'PBPhoneBook
        '
        Me.PBPhoneBook.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.PBPhoneBook.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PBPhoneBook.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PBPhoneBook.Image = CType(resources.GetObject("PBPhoneBook.Image"), System.Drawing.Image)
        Me.PBPhoneBook.Location = New System.Drawing.Point(268, 28)
        Me.PBPhoneBook.Name = "PBPhoneBook"
        Me.PBPhoneBook.Size = New System.Drawing.Size(23, 22)
        Me.PBPhoneBook.TabIndex = 2
        Me.PBPhoneBook.TabStop = False
        '
        'txtSndmsg
        '
        Me.txtSndmsg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSndmsg.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSndmsg.Location = New System.Drawing.Point(12, 131)
        Me.txtSndmsg.MaxLength = 460
        Me.txtSndmsg.Multiline = True
        Me.txtSndmsg.Name = "txtSndmsg"
        Me.txtSndmsg.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSndmsg.Size = New System.Drawing.Size(360, 90)
        Me.txtSndmsg.TabIndex = 5
        '
        'labmsgcount
        '
        Me.labmsgcount.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.labmsgcount.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labmsgcount.Location = New System.Drawing.Point(327, 225)
        Me.labmsgcount.Name = "labmsgcount"
        Me.labmsgcount.Size = New System.Drawing.Size(45, 16)
        Me.labmsgcount.TabIndex = 6
        Me.labmsgcount.Text = "0"
        Me.labmsgcount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labMsg
        '
        Me.labMsg.AutoSize = True
        Me.labMsg.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labMsg.Location = New System.Drawing.Point(12, 114)
        Me.labMsg.Name = "labMsg"
        Me.labMsg.Size = New System.Drawing.Size(62, 13)
        Me.labMsg.TabIndex = 4
        Me.labMsg.Text = "Message"
        '
        'frmSendSMS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.CancelButton = Me.But_Cancel
        Me.Text = "Compose"
        Me.ClientSize = New System.Drawing.Size(400, 302)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSendSMS"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PBPhoneBook, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnMsgclear As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents But_Submit As System.Windows.Forms.Button
    Friend WithEvents But_Cancel As System.Windows.Forms.Button
    Friend WithEvents txtSndNum As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtSndmsg As System.Windows.Forms.TextBox
    Friend WithEvents labmsgcount As System.Windows.Forms.Label
    Friend WithEvents labMsg As System.Windows.Forms.Label
    Friend WithEvents PBPhoneBook As System.Windows.Forms.PictureBox
    Friend WithEvents chk_distinct As System.Windows.Forms.CheckBox
End Class
