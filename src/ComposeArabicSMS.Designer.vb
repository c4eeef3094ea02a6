<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ComposeArabicSMS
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ComposeArabicSMS))
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnMsgclear = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.labhelpmsg = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.But_Submit = New System.Windows.Forms.Button
        Me.But_Cancel = New System.Windows.Forms.Button
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtSndNum = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.PBPhoneBook = New System.Windows.Forms.PictureBox
        Me.txtSndmsg = New System.Windows.Forms.TextBox
        Me.labmsgcount = New System.Windows.Forms.Label
        Me.labMsg = New System.Windows.Forms.Label
        Me.chk_distinct = New System.Windows.Forms.CheckBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PBPhoneBook, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'btnMsgclear
        '
        Me.btnMsgclear.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.btnMsgclear.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnMsgclear.FlatAppearance.BorderSize = 2
        resources.ApplyResources(Me.btnMsgclear, "btnMsgclear")
        Me.btnMsgclear.ForeColor = System.Drawing.Color.White
        Me.btnMsgclear.Name = "btnMsgclear"
        Me.btnMsgclear.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'labhelpmsg
        '
        resources.ApplyResources(Me.labhelpmsg, "labhelpmsg")
        Me.labhelpmsg.Name = "labhelpmsg"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.btnMsgclear)
        Me.Panel1.Controls.Add(Me.But_Submit)
        Me.Panel1.Controls.Add(Me.But_Cancel)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'But_Submit
        '
        Me.But_Submit.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.But_Submit.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.But_Submit.FlatAppearance.BorderSize = 2
        resources.ApplyResources(Me.But_Submit, "But_Submit")
        Me.But_Submit.ForeColor = System.Drawing.Color.White
        Me.But_Submit.Name = "But_Submit"
        Me.But_Submit.UseVisualStyleBackColor = False
        '
        'But_Cancel
        '
        Me.But_Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.But_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.But_Cancel.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.But_Cancel.FlatAppearance.BorderSize = 2
        resources.ApplyResources(Me.But_Cancel, "But_Cancel")
        Me.But_Cancel.ForeColor = System.Drawing.Color.White
        Me.But_Cancel.Name = "But_Cancel"
        Me.But_Cancel.UseVisualStyleBackColor = False
        '
        'PictureBox2
        '
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'txtSndNum
        '
        Me.txtSndNum.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.txtSndNum, "txtSndNum")
        Me.txtSndNum.Name = "txtSndNum"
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
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'PBPhoneBook
        '
        Me.PBPhoneBook.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.PBPhoneBook, "PBPhoneBook")
        Me.PBPhoneBook.Name = "PBPhoneBook"
        Me.PBPhoneBook.TabStop = False
        '
        'txtSndmsg
        '
        Me.txtSndmsg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        resources.ApplyResources(Me.txtSndmsg, "txtSndmsg")
        Me.txtSndmsg.Name = "txtSndmsg"
        '
        'labmsgcount
        '
        resources.ApplyResources(Me.labmsgcount, "labmsgcount")
        Me.labmsgcount.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.labmsgcount.MinimumSize = New System.Drawing.Size(45, 16)
        Me.labmsgcount.Name = "labmsgcount"
        '
        'labMsg
        '
        resources.ApplyResources(Me.labMsg, "labMsg")
        Me.labMsg.Name = "labMsg"
        '
        'chk_distinct
        '
        resources.ApplyResources(Me.chk_distinct, "chk_distinct")
        Me.chk_distinct.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.chk_distinct.ForeColor = System.Drawing.Color.Black
        Me.chk_distinct.Name = "chk_distinct"
        Me.chk_distinct.UseVisualStyleBackColor = False
        '
        'ComposeArabicSMS
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.ControlBox = False
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.labhelpmsg)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Panel2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ComposeArabicSMS"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.PBPhoneBook, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnMsgclear As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents labhelpmsg As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents But_Submit As System.Windows.Forms.Button
    Friend WithEvents But_Cancel As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtSndNum As System.Windows.Forms.TextBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtSndmsg As System.Windows.Forms.TextBox
    Friend WithEvents labmsgcount As System.Windows.Forms.Label
    Friend WithEvents labMsg As System.Windows.Forms.Label
    Friend WithEvents PBPhoneBook As System.Windows.Forms.PictureBox
    Friend WithEvents chk_distinct As System.Windows.Forms.CheckBox
End Class
