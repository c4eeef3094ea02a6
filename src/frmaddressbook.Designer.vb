<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmaddressbook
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
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.lblGroups = New System.Windows.Forms.Label
        Me.lstGroups = New System.Windows.Forms.ListBox
        Me.txtGroupName = New System.Windows.Forms.TextBox
        Me.btnAddGroup = New System.Windows.Forms.Button
        Me.btnRenameGroup = New System.Windows.Forms.Button
        Me.btnDeleteGroup = New System.Windows.Forms.Button
        Me.lblContacts = New System.Windows.Forms.Label
        Me.lstContacts = New System.Windows.Forms.ListBox
        Me.lblName = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lblMobileNumber = New System.Windows.Forms.Label
        Me.txtMobileNumber = New System.Windows.Forms.TextBox
        Me.btnAddContact = New System.Windows.Forms.Button
        Me.btnUpdateContact = New System.Windows.Forms.Button
        Me.btnDeleteContact = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnSave
        '
        Me.btnSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.btnSave.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnSave.FlatAppearance.BorderSize = 2
        Me.btnSave.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnSave.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.White
        Me.btnSave.Location = New System.Drawing.Point(410, 4)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(65, 23)
        Me.btnSave.TabIndex = 0
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnClose.FlatAppearance.BorderSize = 2
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnClose.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.White
        Me.btnClose.Location = New System.Drawing.Point(478, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(64, 23)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'lblGroups
        '
        Me.lblGroups.AutoSize = True
        Me.lblGroups.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblGroups.Location = New System.Drawing.Point(10, 8)
        Me.lblGroups.Name = "lblGroups"
        Me.lblGroups.Size = New System.Drawing.Size(52, 13)
        Me.lblGroups.TabIndex = 0
        Me.lblGroups.Text = "Groups"
        '
        'lstGroups
        '
        Me.lstGroups.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstGroups.FormattingEnabled = True
        Me.lstGroups.IntegralHeight = False
        Me.lstGroups.Location = New System.Drawing.Point(10, 26)
        Me.lstGroups.Name = "lstGroups"
        Me.lstGroups.Size = New System.Drawing.Size(200, 218)
        Me.lstGroups.TabIndex = 1
        '
        'txtGroupName
        '
        Me.txtGroupName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGroupName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGroupName.Location = New System.Drawing.Point(10, 266)
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.Size = New System.Drawing.Size(200, 23)
        Me.txtGroupName.TabIndex = 2
        '
        'btnAddGroup
        '
        Me.btnAddGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.btnAddGroup.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnAddGroup.FlatAppearance.BorderSize = 2
        Me.btnAddGroup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAddGroup.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddGroup.ForeColor = System.Drawing.Color.White
        Me.btnAddGroup.Location = New System.Drawing.Point(10, 298)
        Me.btnAddGroup.Name = "btnAddGroup"
        Me.btnAddGroup.Size = New System.Drawing.Size(65, 23)
        Me.btnAddGroup.TabIndex = 3
        Me.btnAddGroup.Text = "Add"
        Me.btnAddGroup.UseVisualStyleBackColor = False
        '
        'btnRenameGroup
        '
        Me.btnRenameGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.btnRenameGroup.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnRenameGroup.FlatAppearance.BorderSize = 2
        Me.btnRenameGroup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnRenameGroup.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRenameGroup.ForeColor = System.Drawing.Color.White
        Me.btnRenameGroup.Location = New System.Drawing.Point(77, 298)
        Me.btnRenameGroup.Name = "btnRenameGroup"
        Me.btnRenameGroup.Size = New System.Drawing.Size(65, 23)
        Me.btnRenameGroup.TabIndex = 4
        Me.btnRenameGroup.Text = "Rename"
        Me.btnRenameGroup.UseVisualStyleBackColor = False
        '
        'btnDeleteGroup
        '
        Me.btnDeleteGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.btnDeleteGroup.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnDeleteGroup.FlatAppearance.BorderSize = 2
        Me.btnDeleteGroup.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDeleteGroup.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteGroup.ForeColor = System.Drawing.Color.White
        Me.btnDeleteGroup.Location = New System.Drawing.Point(144, 298)
        Me.btnDeleteGroup.Name = "btnDeleteGroup"
        Me.btnDeleteGroup.Size = New System.Drawing.Size(65, 23)
        Me.btnDeleteGroup.TabIndex = 5
        Me.btnDeleteGroup.Text = "Delete"
        Me.btnDeleteGroup.UseVisualStyleBackColor = False
        '
        'lblContacts
        '
        Me.lblContacts.AutoSize = True
        Me.lblContacts.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblContacts.Location = New System.Drawing.Point(225, 8)
        Me.lblContacts.Name = "lblContacts"
        Me.lblContacts.Size = New System.Drawing.Size(64, 13)
        Me.lblContacts.TabIndex = 6
        Me.lblContacts.Text = "Contacts"
        '
        'lstContacts
        '
        Me.lstContacts.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstContacts.FormattingEnabled = True
        Me.lstContacts.IntegralHeight = False
        Me.lstContacts.Location = New System.Drawing.Point(225, 26)
        Me.lstContacts.Name = "lstContacts"
        Me.lstContacts.Size = New System.Drawing.Size(310, 218)
        Me.lstContacts.TabIndex = 7
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblName.Location = New System.Drawing.Point(225, 250)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(39, 13)
        Me.lblName.TabIndex = 8
        Me.lblName.Text = "Name"
        '
        'txtName
        '
        Me.txtName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(225, 266)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(150, 23)
        Me.txtName.TabIndex = 9
        '
        'lblMobileNumber
        '
        Me.lblMobileNumber.AutoSize = True
        Me.lblMobileNumber.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.lblMobileNumber.Location = New System.Drawing.Point(385, 250)
        Me.lblMobileNumber.Name = "lblMobileNumber"
        Me.lblMobileNumber.Size = New System.Drawing.Size(100, 13)
        Me.lblMobileNumber.TabIndex = 10
        Me.lblMobileNumber.Text = "Mobile Number"
        '
        'txtMobileNumber
        '
        Me.txtMobileNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMobileNumber.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMobileNumber.Location = New System.Drawing.Point(385, 266)
        Me.txtMobileNumber.Name = "txtMobileNumber"
        Me.txtMobileNumber.Size = New System.Drawing.Size(150, 23)
        Me.txtMobileNumber.TabIndex = 11
        '
        'btnAddContact
        '
        Me.btnAddContact.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.btnAddContact.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnAddContact.FlatAppearance.BorderSize = 2
        Me.btnAddContact.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnAddContact.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddContact.ForeColor = System.Drawing.Color.White
        Me.btnAddContact.Location = New System.Drawing.Point(225, 298)
        Me.btnAddContact.Name = "btnAddContact"
        Me.btnAddContact.Size = New System.Drawing.Size(65, 23)
        Me.btnAddContact.TabIndex = 12
        Me.btnAddContact.Text = "Add"
        Me.btnAddContact.UseVisualStyleBackColor = False
        '
        'btnUpdateContact
        '
        Me.btnUpdateContact.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.btnUpdateContact.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnUpdateContact.FlatAppearance.BorderSize = 2
        Me.btnUpdateContact.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnUpdateContact.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdateContact.ForeColor = System.Drawing.Color.White
        Me.btnUpdateContact.Location = New System.Drawing.Point(292, 298)
        Me.btnUpdateContact.Name = "btnUpdateContact"
        Me.btnUpdateContact.Size = New System.Drawing.Size(65, 23)
        Me.btnUpdateContact.TabIndex = 13
        Me.btnUpdateContact.Text = "Update"
        Me.btnUpdateContact.UseVisualStyleBackColor = False
        '
        'btnDeleteContact
        '
        Me.btnDeleteContact.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.btnDeleteContact.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnDeleteContact.FlatAppearance.BorderSize = 2
        Me.btnDeleteContact.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnDeleteContact.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteContact.ForeColor = System.Drawing.Color.White
        Me.btnDeleteContact.Location = New System.Drawing.Point(359, 298)
        Me.btnDeleteContact.Name = "btnDeleteContact"
        Me.btnDeleteContact.Size = New System.Drawing.Size(65, 23)
        Me.btnDeleteContact.TabIndex = 14
        Me.btnDeleteContact.Text = "Delete"
        Me.btnDeleteContact.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.btnSave)
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Location = New System.Drawing.Point(6, 342)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(548, 31)
        Me.Panel1.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.lblGroups)
        Me.Panel2.Controls.Add(Me.lstGroups)
        Me.Panel2.Controls.Add(Me.txtGroupName)
        Me.Panel2.Controls.Add(Me.btnAddGroup)
        Me.Panel2.Controls.Add(Me.btnRenameGroup)
        Me.Panel2.Controls.Add(Me.btnDeleteGroup)
        Me.Panel2.Controls.Add(Me.lblContacts)
        Me.Panel2.Controls.Add(Me.lstContacts)
        Me.Panel2.Controls.Add(Me.lblName)
        Me.Panel2.Controls.Add(Me.txtName)
        Me.Panel2.Controls.Add(Me.lblMobileNumber)
        Me.Panel2.Controls.Add(Me.txtMobileNumber)
        Me.Panel2.Controls.Add(Me.btnAddContact)
        Me.Panel2.Controls.Add(Me.btnUpdateContact)
        Me.Panel2.Controls.Add(Me.btnDeleteContact)
        Me.Panel2.Location = New System.Drawing.Point(6, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(548, 332)
        Me.Panel2.TabIndex = 0
        '
        'frmaddressbook
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(560, 380)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmaddressbook"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Phone Book"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblGroups As System.Windows.Forms.Label
    Friend WithEvents lstGroups As System.Windows.Forms.ListBox
    Friend WithEvents txtGroupName As System.Windows.Forms.TextBox
    Friend WithEvents btnAddGroup As System.Windows.Forms.Button
    Friend WithEvents btnRenameGroup As System.Windows.Forms.Button
    Friend WithEvents btnDeleteGroup As System.Windows.Forms.Button
    Friend WithEvents lblContacts As System.Windows.Forms.Label
    Friend WithEvents lstContacts As System.Windows.Forms.ListBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblMobileNumber As System.Windows.Forms.Label
    Friend WithEvents txtMobileNumber As System.Windows.Forms.TextBox
    Friend WithEvents btnAddContact As System.Windows.Forms.Button
    Friend WithEvents btnUpdateContact As System.Windows.Forms.Button
    Friend WithEvents btnDeleteContact As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
