<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSelvaLia
        Inherits System.Windows.Forms.Form

        'Form overrides dispose to clean up the component list.
        <System.Diagnostics.DebuggerNonUserCode()> _
        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
            MyBase.Dispose(disposing)
            System.Windows.Forms.Application.Exit()
        End Sub

        'Required by the Windows Form Designer
        Private components As System.ComponentModel.IContainer

        'NOTE: The following procedure is required by the Windows Form Designer
        'It can be modified using the Windows Form Designer.  
        'Do not modify it using the code editor.
        <System.Diagnostics.DebuggerStepThrough()> _
        Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSelvaLia))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.MainToolStripMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.SendSMSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SendFromExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContactsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProxySetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SenderNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ChangePasswordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SentSMSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BalanceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContactUsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReSendToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker
        Me.BottomToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.TopToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.RightToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.LeftToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.ContentPanel = New System.Windows.Forms.ToolStripContentPanel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblCRight = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.ToolStripContainer1 = New System.Windows.Forms.ToolStripContainer
        Me.tlsValreRia = New System.Windows.Forms.ToolStrip
        Me.tlbSendSMS = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.tlbarabic = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.tlbsendfromexcel = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.tlbContacts = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.tlblBuyCredits = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tlbSentSMS = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.tlbBalance = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.tlbProxySetup = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.tlbChangePassword = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.tlbContactUs = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.tlbScheduler = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.tlbExit = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.pbSentSMS = New System.Windows.Forms.ProgressBar
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chk_distinct = New System.Windows.Forms.CheckBox
        Me.lblcount = New System.Windows.Forms.Label
        Me.btnMsgClear = New System.Windows.Forms.Button
        Me.btnMnosClear = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.pbPhoneBook = New System.Windows.Forms.PictureBox
        Me.txtNumber = New System.Windows.Forms.TextBox
        Me.txtMsg = New System.Windows.Forms.TextBox
        Me.cmdMsgSend = New System.Windows.Forms.Button
        Me.MenuStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.ToolStripContainer1.ContentPanel.SuspendLayout()
        Me.ToolStripContainer1.SuspendLayout()
        Me.tlsValreRia.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.pbPhoneBook, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.MenuStrip1.BackgroundImage = CType(resources.GetObject("MenuStrip1.BackgroundImage"), System.Drawing.Image)
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MainToolStripMenu, Me.SettingsToolStripMenuItem, Me.ViewToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(979, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'MainToolStripMenu
        '
        Me.MainToolStripMenu.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.MainToolStripMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SendSMSToolStripMenuItem, Me.SendFromExcelToolStripMenuItem, Me.ContactsToolStripMenuItem, Me.ToolStripMenuItem1, Me.ExitToolStripMenuItem})
        Me.MainToolStripMenu.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MainToolStripMenu.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.MainToolStripMenu.Name = "MainToolStripMenu"
        Me.MainToolStripMenu.Size = New System.Drawing.Size(45, 20)
        Me.MainToolStripMenu.Text = "Main"
        '
        'SendSMSToolStripMenuItem
        '
        Me.SendSMSToolStripMenuItem.Name = "SendSMSToolStripMenuItem"
        Me.SendSMSToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.SendSMSToolStripMenuItem.Text = "Compose"
        '
        'SendFromExcelToolStripMenuItem
        '
        Me.SendFromExcelToolStripMenuItem.Name = "SendFromExcelToolStripMenuItem"
        Me.SendFromExcelToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.SendFromExcelToolStripMenuItem.Text = "Send from Excel"
        '
        'ContactsToolStripMenuItem
        '
        Me.ContactsToolStripMenuItem.Name = "ContactsToolStripMenuItem"
        Me.ContactsToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.ContactsToolStripMenuItem.Text = "Phone Book"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(179, 22)
        Me.ToolStripMenuItem1.Text = "Buy Credits"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ProxySetupToolStripMenuItem, Me.SenderNameToolStripMenuItem, Me.ChangePasswordToolStripMenuItem})
        Me.SettingsToolStripMenuItem.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SettingsToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(65, 20)
        Me.SettingsToolStripMenuItem.Text = "Settings"
        '
        'ProxySetupToolStripMenuItem
        '
        Me.ProxySetupToolStripMenuItem.Name = "ProxySetupToolStripMenuItem"
        Me.ProxySetupToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.ProxySetupToolStripMenuItem.Text = "Proxy Setup"
        '
        'SenderNameToolStripMenuItem
        '
        Me.SenderNameToolStripMenuItem.Name = "SenderNameToolStripMenuItem"
        Me.SenderNameToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.SenderNameToolStripMenuItem.Text = "Sender Name"
        '
        'ChangePasswordToolStripMenuItem
        '
        Me.ChangePasswordToolStripMenuItem.Name = "ChangePasswordToolStripMenuItem"
        Me.ChangePasswordToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.ChangePasswordToolStripMenuItem.Text = "Edit Password"
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SentSMSToolStripMenuItem, Me.BalanceToolStripMenuItem})
        Me.ViewToolStripMenuItem.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ViewToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'SentSMSToolStripMenuItem
        '
        Me.SentSMSToolStripMenuItem.Name = "SentSMSToolStripMenuItem"
        Me.SentSMSToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.SentSMSToolStripMenuItem.Text = "SentSMS"
        '
        'BalanceToolStripMenuItem
        '
        Me.BalanceToolStripMenuItem.Name = "BalanceToolStripMenuItem"
        Me.BalanceToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.BalanceToolStripMenuItem.Text = "Balance Info"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContactUsToolStripMenuItem1})
        Me.HelpToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'ContactUsToolStripMenuItem1
        '
        Me.ContactUsToolStripMenuItem1.Name = "ContactUsToolStripMenuItem1"
        Me.ContactUsToolStripMenuItem1.Size = New System.Drawing.Size(138, 22)
        Me.ContactUsToolStripMenuItem1.Text = "Contact Us"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RefreshToolStripMenuItem, Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ReSendToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.ShowImageMargin = False
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(108, 114)
        '
        'RefreshToolStripMenuItem
        '
        Me.RefreshToolStripMenuItem.Name = "RefreshToolStripMenuItem"
        Me.RefreshToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.RefreshToolStripMenuItem.Text = "   Refresh"
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.CutToolStripMenuItem.Text = "   Cut"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.CopyToolStripMenuItem.Text = "   Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.PasteToolStripMenuItem.Text = "   Paste"
        '
        'ReSendToolStripMenuItem
        '
        Me.ReSendToolStripMenuItem.Name = "ReSendToolStripMenuItem"
        Me.ReSendToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.ReSendToolStripMenuItem.Text = "   ReSend"
        '
        'BackgroundWorker1
        '
        Me.BackgroundWorker1.WorkerReportsProgress = True
        '
        'BottomToolStripPanel
        '
        Me.BottomToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.BottomToolStripPanel.Name = "BottomToolStripPanel"
        Me.BottomToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.BottomToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.BottomToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'TopToolStripPanel
        '
        Me.TopToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopToolStripPanel.Name = "TopToolStripPanel"
        Me.TopToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.TopToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.TopToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'RightToolStripPanel
        '
        Me.RightToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.RightToolStripPanel.Name = "RightToolStripPanel"
        Me.RightToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.RightToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.RightToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'LeftToolStripPanel
        '
        Me.LeftToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.LeftToolStripPanel.Name = "LeftToolStripPanel"
        Me.LeftToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.LeftToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.LeftToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'ContentPanel
        '
        Me.ContentPanel.Size = New System.Drawing.Size(122, 515)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Panel1.Controls.Add(Me.lblCRight)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.pbSentSMS)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(979, 636)
        Me.Panel1.TabIndex = 6
        '
        'lblCRight
        '
        Me.lblCRight.BackColor = System.Drawing.Color.Black
        Me.lblCRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCRight.ForeColor = System.Drawing.Color.White
        Me.lblCRight.Location = New System.Drawing.Point(30, 658)
        Me.lblCRight.Name = "lblCRight"
        Me.lblCRight.Size = New System.Drawing.Size(984, 30)
        Me.lblCRight.TabIndex = 3
        Me.lblCRight.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.Panel3.Controls.Add(Me.ToolStripContainer1)
        Me.Panel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.Location = New System.Drawing.Point(32, 30)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(145, 646)
        Me.Panel3.TabIndex = 12
        '
        'ToolStripContainer1
        '
        Me.ToolStripContainer1.BottomToolStripPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.ToolStripContainer1.BottomToolStripPanelVisible = False
        '
        'ToolStripContainer1.ContentPanel
        '
        Me.ToolStripContainer1.ContentPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ToolStripContainer1.ContentPanel.Controls.Add(Me.tlsValreRia)
        Me.ToolStripContainer1.ContentPanel.Size = New System.Drawing.Size(129, 583)
        Me.ToolStripContainer1.LeftToolStripPanelVisible = False
        Me.ToolStripContainer1.Location = New System.Drawing.Point(6, 4)
        Me.ToolStripContainer1.Name = "ToolStripContainer1"
        Me.ToolStripContainer1.RightToolStripPanelVisible = False
        Me.ToolStripContainer1.Size = New System.Drawing.Size(129, 583)
        Me.ToolStripContainer1.TabIndex = 7
        Me.ToolStripContainer1.Text = "ToolStripContainer1"
        Me.ToolStripContainer1.TopToolStripPanelVisible = False
        '
        'tlsValreRia
        '
        Me.tlsValreRia.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.tlsValreRia.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tlsValreRia.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.tlsValreRia.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tlbSendSMS, Me.ToolStripSeparator1, Me.tlbarabic, Me.ToolStripSeparator3, Me.tlbsendfromexcel, Me.ToolStripSeparator9, Me.tlbContacts, Me.ToolStripSeparator13, Me.tlblBuyCredits, Me.ToolStripSeparator2, Me.tlbSentSMS, Me.ToolStripSeparator11, Me.tlbBalance, Me.ToolStripSeparator7, Me.tlbProxySetup, Me.ToolStripSeparator5, Me.tlbChangePassword, Me.ToolStripSeparator6, Me.tlbContactUs, Me.ToolStripSeparator8, Me.tlbScheduler, Me.ToolStripSeparator12, Me.tlbExit, Me.ToolStripSeparator4})
        Me.tlsValreRia.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.tlsValreRia.Location = New System.Drawing.Point(0, 0)
        Me.tlsValreRia.Name = "tlsValreRia"
        Me.tlsValreRia.Size = New System.Drawing.Size(129, 538)
        Me.tlsValreRia.TabIndex = 2
        Me.tlsValreRia.TabStop = True
        Me.tlsValreRia.Text = "ToolStrip1"
        '
        'tlbSendSMS
        '
        Me.tlbSendSMS.AutoSize = False
        Me.tlbSendSMS.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlbSendSMS.Image = CType(resources.GetObject("tlbSendSMS.Image"), System.Drawing.Image)
        Me.tlbSendSMS.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tlbSendSMS.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbSendSMS.Name = "tlbSendSMS"
        Me.tlbSendSMS.Size = New System.Drawing.Size(127, 34)
        Me.tlbSendSMS.Text = "Compose"
        Me.tlbSendSMS.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.AutoSize = False
        Me.ToolStripSeparator1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.ToolStripSeparator1.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Padding = New System.Windows.Forms.Padding(0, 3, 0, 0)
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(127, 6)
        '
        'tlbarabic
        '
        Me.tlbarabic.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlbarabic.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tlbarabic.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbarabic.Name = "tlbarabic"
        Me.tlbarabic.Size = New System.Drawing.Size(127, 17)
        Me.tlbarabic.Text = "Your Language"
        Me.tlbarabic.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(127, 6)
        '
        'tlbsendfromexcel
        '
        Me.tlbsendfromexcel.AutoSize = False
        Me.tlbsendfromexcel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlbsendfromexcel.Image = CType(resources.GetObject("tlbsendfromexcel.Image"), System.Drawing.Image)
        Me.tlbsendfromexcel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tlbsendfromexcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbsendfromexcel.Name = "tlbsendfromexcel"
        Me.tlbsendfromexcel.Size = New System.Drawing.Size(127, 34)
        Me.tlbsendfromexcel.Text = "Excel"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.AutoSize = False
        Me.ToolStripSeparator9.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(127, 6)
        '
        'tlbContacts
        '
        Me.tlbContacts.AutoSize = False
        Me.tlbContacts.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlbContacts.Image = CType(resources.GetObject("tlbContacts.Image"), System.Drawing.Image)
        Me.tlbContacts.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tlbContacts.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbContacts.Name = "tlbContacts"
        Me.tlbContacts.Size = New System.Drawing.Size(127, 34)
        Me.tlbContacts.Text = "Phone Book"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.AutoSize = False
        Me.ToolStripSeparator13.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.ToolStripSeparator13.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(127, 6)
        '
        'tlblBuyCredits
        '
        Me.tlblBuyCredits.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.tlblBuyCredits.Image = CType(resources.GetObject("tlblBuyCredits.Image"), System.Drawing.Image)
        Me.tlblBuyCredits.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tlblBuyCredits.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlblBuyCredits.Name = "tlblBuyCredits"
        Me.tlblBuyCredits.Size = New System.Drawing.Size(127, 36)
        Me.tlblBuyCredits.Text = "Buy Credits"
        Me.tlblBuyCredits.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.AutoSize = False
        Me.ToolStripSeparator2.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(127, 6)
        '
        'tlbSentSMS
        '
        Me.tlbSentSMS.AutoSize = False
        Me.tlbSentSMS.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlbSentSMS.Image = CType(resources.GetObject("tlbSentSMS.Image"), System.Drawing.Image)
        Me.tlbSentSMS.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tlbSentSMS.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbSentSMS.Name = "tlbSentSMS"
        Me.tlbSentSMS.Size = New System.Drawing.Size(127, 34)
        Me.tlbSentSMS.Text = "SentSMS"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.AutoSize = False
        Me.ToolStripSeparator11.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(127, 6)
        '
        'tlbBalance
        '
        Me.tlbBalance.AutoSize = False
        Me.tlbBalance.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlbBalance.Image = CType(resources.GetObject("tlbBalance.Image"), System.Drawing.Image)
        Me.tlbBalance.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tlbBalance.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbBalance.Name = "tlbBalance"
        Me.tlbBalance.Size = New System.Drawing.Size(127, 34)
        Me.tlbBalance.Text = "Balance Info"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.AutoSize = False
        Me.ToolStripSeparator7.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(127, 6)
        '
        'tlbProxySetup
        '
        Me.tlbProxySetup.AutoSize = False
        Me.tlbProxySetup.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlbProxySetup.Image = CType(resources.GetObject("tlbProxySetup.Image"), System.Drawing.Image)
        Me.tlbProxySetup.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tlbProxySetup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbProxySetup.Name = "tlbProxySetup"
        Me.tlbProxySetup.Size = New System.Drawing.Size(127, 34)
        Me.tlbProxySetup.Text = "Proxy Setup"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.AutoSize = False
        Me.ToolStripSeparator5.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(127, 6)
        '
        'tlbChangePassword
        '
        Me.tlbChangePassword.AutoSize = False
        Me.tlbChangePassword.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlbChangePassword.Image = CType(resources.GetObject("tlbChangePassword.Image"), System.Drawing.Image)
        Me.tlbChangePassword.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tlbChangePassword.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbChangePassword.Name = "tlbChangePassword"
        Me.tlbChangePassword.Size = New System.Drawing.Size(127, 34)
        Me.tlbChangePassword.Text = "Edit Password"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.AutoSize = False
        Me.ToolStripSeparator6.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(127, 6)
        '
        'tlbContactUs
        '
        Me.tlbContactUs.AutoSize = False
        Me.tlbContactUs.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlbContactUs.Image = CType(resources.GetObject("tlbContactUs.Image"), System.Drawing.Image)
        Me.tlbContactUs.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tlbContactUs.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbContactUs.Name = "tlbContactUs"
        Me.tlbContactUs.Size = New System.Drawing.Size(127, 34)
        Me.tlbContactUs.Text = "Contact Us"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.AutoSize = False
        Me.ToolStripSeparator8.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(127, 6)
        '
        'tlbScheduler
        '
        Me.tlbScheduler.AutoSize = False
        Me.tlbScheduler.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlbScheduler.Image = CType(resources.GetObject("tlbScheduler.Image"), System.Drawing.Image)
        Me.tlbScheduler.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tlbScheduler.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbScheduler.Name = "tlbScheduler"
        Me.tlbScheduler.Size = New System.Drawing.Size(127, 34)
        Me.tlbScheduler.Text = "Scheduler"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(127, 6)
        '
        'tlbExit
        '
        Me.tlbExit.AutoSize = False
        Me.tlbExit.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tlbExit.Image = CType(resources.GetObject("tlbExit.Image"), System.Drawing.Image)
        Me.tlbExit.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tlbExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tlbExit.Name = "tlbExit"
        Me.tlbExit.Size = New System.Drawing.Size(127, 33)
        Me.tlbExit.Text = "Exit"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(127, 6)
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(30, 689)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 11
        Me.PictureBox1.TabStop = False
        '
        'pbSentSMS
        '
        Me.pbSentSMS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.pbSentSMS.Location = New System.Drawing.Point(773, 546)
        Me.pbSentSMS.Name = "pbSentSMS"
        Me.pbSentSMS.Size = New System.Drawing.Size(212, 13)
        Me.pbSentSMS.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pbSentSMS.TabIndex = 0
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.GroupBox2.Controls.Add(Me.DataGridView1)
        Me.GroupBox2.Location = New System.Drawing.Point(207, 168)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(778, 363)
        Me.GroupBox2.TabIndex = 10
        Me.GroupBox2.TabStop = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer), CType(CType(234, Byte), Integer))
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView1.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        Me.DataGridView1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.ColumnHeadersHeight = 18
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.DataGridView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.DataGridView1.GridColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.DataGridView1.Location = New System.Drawing.Point(8, 11)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DataGridView1.Size = New System.Drawing.Size(764, 343)
        Me.DataGridView1.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.GroupBox1.Controls.Add(Me.chk_distinct)
        Me.GroupBox1.Controls.Add(Me.lblcount)
        Me.GroupBox1.Controls.Add(Me.btnMsgClear)
        Me.GroupBox1.Controls.Add(Me.btnMnosClear)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.pbPhoneBook)
        Me.GroupBox1.Controls.Add(Me.txtNumber)
        Me.GroupBox1.Controls.Add(Me.txtMsg)
        Me.GroupBox1.Controls.Add(Me.cmdMsgSend)
        Me.GroupBox1.Location = New System.Drawing.Point(207, 23)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(778, 139)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        '
        'chk_distinct
        '
        Me.chk_distinct.AutoSize = True
        Me.chk_distinct.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.chk_distinct.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk_distinct.ForeColor = System.Drawing.Color.White
        Me.chk_distinct.Location = New System.Drawing.Point(613, 68)
        Me.chk_distinct.Name = "chk_distinct"
        Me.chk_distinct.Size = New System.Drawing.Size(142, 17)
        Me.chk_distinct.TabIndex = 11
        Me.chk_distinct.Text = "Ignore Duplicates"
        Me.chk_distinct.UseVisualStyleBackColor = False
        '
        'lblcount
        '
        Me.lblcount.AutoSize = True
        Me.lblcount.Location = New System.Drawing.Point(563, 118)
        Me.lblcount.Name = "lblcount"
        Me.lblcount.Size = New System.Drawing.Size(0, 13)
        Me.lblcount.TabIndex = 10
        '
        'btnMsgClear
        '
        Me.btnMsgClear.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.btnMsgClear.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnMsgClear.FlatAppearance.BorderSize = 2
        Me.btnMsgClear.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnMsgClear.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMsgClear.ForeColor = System.Drawing.Color.White
        Me.btnMsgClear.Location = New System.Drawing.Point(708, 91)
        Me.btnMsgClear.Name = "btnMsgClear"
        Me.btnMsgClear.Size = New System.Drawing.Size(53, 24)
        Me.btnMsgClear.TabIndex = 9
        Me.btnMsgClear.Text = "Clear"
        Me.btnMsgClear.UseVisualStyleBackColor = False
        '
        'btnMnosClear
        '
        Me.btnMnosClear.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.btnMnosClear.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnMnosClear.FlatAppearance.BorderSize = 2
        Me.btnMnosClear.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnMnosClear.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMnosClear.ForeColor = System.Drawing.Color.White
        Me.btnMnosClear.Location = New System.Drawing.Point(259, 91)
        Me.btnMnosClear.Name = "btnMnosClear"
        Me.btnMnosClear.Size = New System.Drawing.Size(57, 24)
        Me.btnMnosClear.TabIndex = 8
        Me.btnMnosClear.Text = "Clear"
        Me.btnMnosClear.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(329, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 14)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Message"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 14)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "To"
        '
        'pbPhoneBook
        '
        Me.pbPhoneBook.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbPhoneBook.Image = CType(resources.GetObject("pbPhoneBook.Image"), System.Drawing.Image)
        Me.pbPhoneBook.Location = New System.Drawing.Point(268, 39)
        Me.pbPhoneBook.Name = "pbPhoneBook"
        Me.pbPhoneBook.Size = New System.Drawing.Size(29, 31)
        Me.pbPhoneBook.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbPhoneBook.TabIndex = 5
        Me.pbPhoneBook.TabStop = False
        '
        'txtNumber
        '
        Me.txtNumber.BackColor = System.Drawing.Color.White
        Me.txtNumber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNumber.ContextMenuStrip = Me.ContextMenuStrip1
        Me.txtNumber.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumber.Location = New System.Drawing.Point(43, 39)
        Me.txtNumber.Multiline = True
        Me.txtNumber.Name = "txtNumber"
        Me.txtNumber.Size = New System.Drawing.Size(210, 76)
        Me.txtNumber.TabIndex = 2
        '
        'txtMsg
        '
        Me.txtMsg.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMsg.ContextMenuStrip = Me.ContextMenuStrip1
        Me.txtMsg.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMsg.Location = New System.Drawing.Point(398, 39)
        Me.txtMsg.MaxLength = 460
        Me.txtMsg.Multiline = True
        Me.txtMsg.Name = "txtMsg"
        Me.txtMsg.Size = New System.Drawing.Size(209, 76)
        Me.txtMsg.TabIndex = 3
        '
        'cmdMsgSend
        '
        Me.cmdMsgSend.BackColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(116, Byte), Integer), CType(CType(178, Byte), Integer))
        Me.cmdMsgSend.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.cmdMsgSend.FlatAppearance.BorderSize = 2
        Me.cmdMsgSend.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdMsgSend.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMsgSend.ForeColor = System.Drawing.Color.White
        Me.cmdMsgSend.Location = New System.Drawing.Point(613, 91)
        Me.cmdMsgSend.Name = "cmdMsgSend"
        Me.cmdMsgSend.Size = New System.Drawing.Size(80, 24)
        Me.cmdMsgSend.TabIndex = 4
        Me.cmdMsgSend.Text = "Send SMS"
        Me.cmdMsgSend.UseVisualStyleBackColor = False
        '
        'FrmSelvaLia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(979, 660)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FrmSelvaLia"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SelvaLia"
        Me.TransparencyKey = System.Drawing.Color.Red
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.ContentPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.tlsValreRia.ResumeLayout(False)
        Me.tlsValreRia.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.pbPhoneBook, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents MainToolStripMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendSMSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContactsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProxySetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SenderNameToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SentSMSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BalanceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReSendToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangePasswordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendFromExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BottomToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents TopToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents RightToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents LeftToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents ContentPanel As System.Windows.Forms.ToolStripContentPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ToolStripContainer1 As System.Windows.Forms.ToolStripContainer
    Friend WithEvents tlsValreRia As System.Windows.Forms.ToolStrip
    Friend WithEvents tlbSendSMS As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlbsendfromexcel As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlbSentSMS As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlbProxySetup As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlbContacts As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlbContactUs As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlbExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents tlbScheduler As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlbChangePassword As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtNumber As System.Windows.Forms.TextBox
    Friend WithEvents txtMsg As System.Windows.Forms.TextBox
    Friend WithEvents cmdMsgSend As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents pbSentSMS As System.Windows.Forms.ProgressBar
    Friend WithEvents RefreshToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pbPhoneBook As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnMnosClear As System.Windows.Forms.Button
    Friend WithEvents btnMsgClear As System.Windows.Forms.Button
    Friend WithEvents lblCRight As System.Windows.Forms.Label
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContactUsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbBalance As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tlblBuyCredits As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tlbarabic As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblcount As System.Windows.Forms.Label
    Friend WithEvents chk_distinct As System.Windows.Forms.CheckBox

End Class
