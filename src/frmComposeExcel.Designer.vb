<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmComposeExcel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmComposeExcel))
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.send = New System.Windows.Forms.Button
        Me.Cancel = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chk_distinct = New System.Windows.Forms.CheckBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.cmbexcelcol = New System.Windows.Forms.ComboBox
        Me.LblMsg = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtRows = New System.Windows.Forms.TextBox
        Me.txtmsg = New System.Windows.Forms.TextBox
        Me.optRows = New System.Windows.Forms.RadioButton
        Me.btnADD = New System.Windows.Forms.Button
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.lblClose = New System.Windows.Forms.Label
        Me.lblMinimise = New System.Windows.Forms.Label
        Me.Panel_Templates = New System.Windows.Forms.Panel
        Me.Templates = New System.Windows.Forms.ComboBox
        Me.command_Delete = New System.Windows.Forms.Button
        Me.command_Save = New System.Windows.Forms.Button
        Me.TextBox_save = New System.Windows.Forms.TextBox
        Me.CheckBox_Save = New System.Windows.Forms.CheckBox
        Me.lblcount = New System.Windows.Forms.Label
        Me.txtStartRow = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtEndRow = New System.Windows.Forms.TextBox
        Me.optRowRange = New System.Windows.Forms.RadioButton
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel_Templates.SuspendLayout()
        Me.SuspendLayout()
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(6, 58)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(30, 336)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 21
        Me.PictureBox2.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel2.BackColor = System.Drawing.Color.Black
        Me.Panel2.Controls.Add(Me.send)
        Me.Panel2.Controls.Add(Me.Cancel)
        Me.Panel2.Location = New System.Drawing.Point(34, 347)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(469, 32)
        Me.Panel2.TabIndex = 20
        '
        'send
        '
        Me.send.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.send.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.send.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.send.FlatAppearance.BorderSize = 2
        Me.send.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.send.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.send.ForeColor = System.Drawing.Color.White
        Me.send.Location = New System.Drawing.Point(152, 1)
        Me.send.Name = "send"
        Me.send.Size = New System.Drawing.Size(78, 30)
        Me.send.TabIndex = 9
        Me.send.Text = "Send SMS"
        Me.send.UseVisualStyleBackColor = False
        '
        'Cancel
        '
        Me.Cancel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Cancel.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Cancel.FlatAppearance.BorderSize = 2
        Me.Cancel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Cancel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cancel.ForeColor = System.Drawing.Color.White
        Me.Cancel.Location = New System.Drawing.Point(236, 1)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(59, 30)
        Me.Cancel.TabIndex = 10
        Me.Cancel.Text = "Cancel"
        Me.Cancel.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(6, 21)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(499, 38)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 19
        Me.PictureBox1.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel_Templates)
        Me.Panel1.Controls.Add(Me.command_Delete)
        Me.Panel1.Controls.Add(Me.command_Save)
        Me.Panel1.Controls.Add(Me.TextBox_save)
        Me.Panel1.Controls.Add(Me.CheckBox_Save)
        Me.Panel1.Controls.Add(Me.lblcount)
        Me.Panel1.Controls.Add(Me.txtStartRow)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtEndRow)
        Me.Panel1.Controls.Add(Me.optRowRange)
        Me.Panel1.Controls.Add(Me.chk_distinct)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.LblMsg)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtRows)
        Me.Panel1.Controls.Add(Me.txtmsg)
        Me.Panel1.Controls.Add(Me.optRows)
        Me.Panel1.Controls.Add(Me.btnADD)
        Me.Panel1.Controls.Add(Me.ListBox1)
        Me.Panel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(34, 56)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(469, 306)
        Me.Panel1.TabIndex = 18
        '
        'chk_distinct
        '
        Me.chk_distinct.AutoSize = True
        Me.chk_distinct.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.chk_distinct.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.chk_distinct.ForeColor = System.Drawing.Color.Black
        Me.chk_distinct.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.chk_distinct.Location = New System.Drawing.Point(326, 259)
        Me.chk_distinct.Name = "chk_distinct"
        Me.chk_distinct.Size = New System.Drawing.Size(142, 17)
        Me.chk_distinct.TabIndex = 18
        Me.chk_distinct.Text = "Ignore Duplicates"
        Me.chk_distinct.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.cmbexcelcol)
        Me.Panel3.Location = New System.Drawing.Point(225, 256)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(100, 23)
        Me.Panel3.TabIndex = 16
        '
        'cmbexcelcol
        '
        Me.cmbexcelcol.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbexcelcol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbexcelcol.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbexcelcol.FormattingEnabled = True
        Me.cmbexcelcol.Location = New System.Drawing.Point(2, 0)
        Me.cmbexcelcol.Name = "cmbexcelcol"
        Me.cmbexcelcol.Size = New System.Drawing.Size(100, 21)
        Me.cmbexcelcol.TabIndex = 9
        '
        'LblMsg
        '
        Me.LblMsg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblMsg.AutoSize = True
        Me.LblMsg.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.LblMsg.Location = New System.Drawing.Point(18, 27)
        Me.LblMsg.Name = "LblMsg"
        Me.LblMsg.Size = New System.Drawing.Size(63, 13)
        Me.LblMsg.TabIndex = 15
        Me.LblMsg.Text = "Message"
        '
        'Label2
        '
        Me.Label2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label2.Location = New System.Drawing.Point(19, 256)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(200, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Select Mobile Number Column"
        '
        'txtRows
        '
        Me.txtRows.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRows.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRows.Location = New System.Drawing.Point(224, 221)
        Me.txtRows.Name = "txtRows"
        Me.txtRows.Size = New System.Drawing.Size(137, 21)
        Me.txtRows.TabIndex = 8
        '
        'txtmsg
        '
        Me.txtmsg.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtmsg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtmsg.Location = New System.Drawing.Point(21, 43)
        Me.txtmsg.MaxLength = 460
        Me.txtmsg.Multiline = True
        Me.txtmsg.Name = "txtmsg"
        Me.txtmsg.Size = New System.Drawing.Size(237, 109)
        Me.txtmsg.TabIndex = 1
        '
        'optRows
        '
        Me.optRows.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.optRows.AutoSize = True
        Me.optRows.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.optRows.Location = New System.Drawing.Point(85, 221)
        Me.optRows.Name = "optRows"
        Me.optRows.Size = New System.Drawing.Size(134, 17)
        Me.optRows.TabIndex = 7
        Me.optRows.Text = "Enter Row Range"
        Me.optRows.UseVisualStyleBackColor = True
        '
        'btnADD
        '
        Me.btnADD.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnADD.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.btnADD.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btnADD.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnADD.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnADD.ForeColor = System.Drawing.Color.White
        Me.btnADD.Location = New System.Drawing.Point(280, 131)
        Me.btnADD.Name = "btnADD"
        Me.btnADD.Size = New System.Drawing.Size(155, 21)
        Me.btnADD.TabIndex = 3
        Me.btnADD.Text = "Add Column To Msg"
        Me.btnADD.UseVisualStyleBackColor = False
        '
        'ListBox1
        '
        Me.ListBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(278, 43)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(157, 80)
        Me.ListBox1.TabIndex = 2
        '
        'lblClose
        '
        Me.lblClose.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.lblClose.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClose.Location = New System.Drawing.Point(483, 1)
        Me.lblClose.Name = "lblClose"
        Me.lblClose.Size = New System.Drawing.Size(16, 17)
        Me.lblClose.TabIndex = 23
        Me.lblClose.Text = "X"
        Me.lblClose.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblMinimise
        '
        Me.lblMinimise.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMinimise.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMinimise.Location = New System.Drawing.Point(461, 1)
        Me.lblMinimise.Name = "lblMinimise"
        Me.lblMinimise.Size = New System.Drawing.Size(16, 17)
        Me.lblMinimise.TabIndex = 22
        Me.lblMinimise.Text = "-"
        Me.lblMinimise.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel_Templates
        '
        Me.Panel_Templates.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Templates.Controls.Add(Me.Templates)
        Me.Panel_Templates.Location = New System.Drawing.Point(145, 165)
        Me.Panel_Templates.Name = "Panel_Templates"
        Me.Panel_Templates.Size = New System.Drawing.Size(139, 20)
        Me.Panel_Templates.TabIndex = 28
        '
        'Templates
        '
        Me.Templates.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Templates.FormattingEnabled = True
        Me.Templates.Location = New System.Drawing.Point(1, -2)
        Me.Templates.Name = "Templates"
        Me.Templates.Size = New System.Drawing.Size(137, 21)
        Me.Templates.TabIndex = 0
        '
        'command_Delete
        '
        Me.command_Delete.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.command_Delete.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.command_Delete.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.command_Delete.ForeColor = System.Drawing.Color.White
        Me.command_Delete.Location = New System.Drawing.Point(301, 164)
        Me.command_Delete.Name = "command_Delete"
        Me.command_Delete.Size = New System.Drawing.Size(60, 21)
        Me.command_Delete.TabIndex = 32
        Me.command_Delete.Text = "Delete"
        Me.command_Delete.UseVisualStyleBackColor = False
        '
        'command_Save
        '
        Me.command_Save.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.command_Save.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.command_Save.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.command_Save.ForeColor = System.Drawing.Color.White
        Me.command_Save.Location = New System.Drawing.Point(301, 164)
        Me.command_Save.Name = "command_Save"
        Me.command_Save.Size = New System.Drawing.Size(60, 21)
        Me.command_Save.TabIndex = 31
        Me.command_Save.Text = "Save"
        Me.command_Save.UseVisualStyleBackColor = False
        '
        'TextBox_save
        '
        Me.TextBox_save.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox_save.Location = New System.Drawing.Point(147, 164)
        Me.TextBox_save.Name = "TextBox_save"
        Me.TextBox_save.Size = New System.Drawing.Size(136, 21)
        Me.TextBox_save.TabIndex = 30
        '
        'CheckBox_Save
        '
        Me.CheckBox_Save.AutoSize = True
        Me.CheckBox_Save.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.CheckBox_Save.Location = New System.Drawing.Point(85, 168)
        Me.CheckBox_Save.Name = "CheckBox_Save"
        Me.CheckBox_Save.Size = New System.Drawing.Size(53, 17)
        Me.CheckBox_Save.TabIndex = 29
        Me.CheckBox_Save.Text = "Save"
        Me.CheckBox_Save.UseVisualStyleBackColor = True
        '
        'lblcount
        '
        Me.lblcount.AutoSize = True
        Me.lblcount.Location = New System.Drawing.Point(235, 151)
        Me.lblcount.Name = "lblcount"
        Me.lblcount.Size = New System.Drawing.Size(0, 13)
        Me.lblcount.TabIndex = 27
        '
        'txtStartRow
        '
        Me.txtStartRow.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStartRow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStartRow.Location = New System.Drawing.Point(169, 194)
        Me.txtStartRow.Name = "txtStartRow"
        Me.txtStartRow.Size = New System.Drawing.Size(60, 21)
        Me.txtStartRow.TabIndex = 24
        '
        'Label1
        '
        Me.Label1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Label1.Location = New System.Drawing.Point(234, 196)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 13)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "End Row"
        '
        'txtEndRow
        '
        Me.txtEndRow.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEndRow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEndRow.Location = New System.Drawing.Point(301, 194)
        Me.txtEndRow.Name = "txtEndRow"
        Me.txtEndRow.Size = New System.Drawing.Size(60, 21)
        Me.txtEndRow.TabIndex = 25
        '
        'optRowRange
        '
        Me.optRowRange.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.optRowRange.AutoSize = True
        Me.optRowRange.Checked = True
        Me.optRowRange.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold)
        Me.optRowRange.Location = New System.Drawing.Point(84, 194)
        Me.optRowRange.Name = "optRowRange"
        Me.optRowRange.Size = New System.Drawing.Size(87, 17)
        Me.optRowRange.TabIndex = 23
        Me.optRowRange.TabStop = True
        Me.optRowRange.Text = "Start Row"
        Me.optRowRange.UseVisualStyleBackColor = True
        '
        'frmComposeExcel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer), CType(CType(215, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(511, 400)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblClose)
        Me.Controls.Add(Me.lblMinimise)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmComposeExcel"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " "
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel_Templates.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents send As System.Windows.Forms.Button
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents cmbexcelcol As System.Windows.Forms.ComboBox
    Friend WithEvents LblMsg As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtRows As System.Windows.Forms.TextBox
    Friend WithEvents txtmsg As System.Windows.Forms.TextBox
    Friend WithEvents optRows As System.Windows.Forms.RadioButton
    Friend WithEvents btnADD As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents lblClose As System.Windows.Forms.Label
    Friend WithEvents lblMinimise As System.Windows.Forms.Label
    Friend WithEvents chk_distinct As System.Windows.Forms.CheckBox
    Friend WithEvents Panel_Templates As System.Windows.Forms.Panel
    Friend WithEvents Templates As System.Windows.Forms.ComboBox
    Friend WithEvents command_Delete As System.Windows.Forms.Button
    Friend WithEvents command_Save As System.Windows.Forms.Button
    Friend WithEvents TextBox_save As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox_Save As System.Windows.Forms.CheckBox
    Friend WithEvents lblcount As System.Windows.Forms.Label
    Friend WithEvents txtStartRow As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtEndRow As System.Windows.Forms.TextBox
    Friend WithEvents optRowRange As System.Windows.Forms.RadioButton
End Class
