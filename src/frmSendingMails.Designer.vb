<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSendingMails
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSendingMails))
        Me.lblMessage = New System.Windows.Forms.Label
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn16 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn17 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewCheckBoxColumn1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.DataGridViewTextBoxColumn18 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn19 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn20 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn21 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn22 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn23 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn24 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn25 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn26 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn27 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn28 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn29 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn30 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn31 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn32 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn33 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabConMails = New System.Windows.Forms.TabControl
        Me.TabSendingMails = New System.Windows.Forms.TabPage
        Me.dgvSendinMails = New System.Windows.Forms.DataGridView
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.OptMan = New System.Windows.Forms.RadioButton
        Me.OptAuto = New System.Windows.Forms.RadioButton
        Me.Label6 = New System.Windows.Forms.Label
        Me.chkSelectAll = New System.Windows.Forms.CheckBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.TabFailMails = New System.Windows.Forms.TabPage
        Me.dgvFaliuoreMails = New System.Windows.Forms.DataGridView
        Me.clmSelect = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.clmMailNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clmVer_no = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.clmmailidsrno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btSelectAll = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Image7 = New System.Windows.Forms.PictureBox
        Me.Image6 = New System.Windows.Forms.PictureBox
        Me.lblHelp = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.lbltime = New System.Windows.Forms.Label
        Me.lblDate = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.lbluserid = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.BtnExit = New System.Windows.Forms.Button
        Me.btnStop = New System.Windows.Forms.Button
        Me.btnSend = New System.Windows.Forms.Button
        Me.btResend = New System.Windows.Forms.Button
        Me.Select1 = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.MailNo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ToAdd = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CCAdd = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.BCCAdd = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Subject = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Body = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.AttPath = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Status = New System.Windows.Forms.DataGridViewImageColumn
        Me.Attempt = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FromAdd = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.FromPass = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.MailServer = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SMTPport = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SSLenable = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Verno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.mailidsrno = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Timeout = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColPersonCd = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColPersonName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ColDocDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TabConMails.SuspendLayout()
        Me.TabSendingMails.SuspendLayout()
        CType(Me.dgvSendinMails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.TabFailMails.SuspendLayout()
        CType(Me.dgvFaliuoreMails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.Image7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Image6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblMessage
        '
        Me.lblMessage.AutoSize = True
        Me.lblMessage.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblMessage.Location = New System.Drawing.Point(12, 743)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(0, 14)
        Me.lblMessage.TabIndex = 2
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Mail No"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn15
        '
        Me.DataGridViewTextBoxColumn15.HeaderText = "Ver_no"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Visible = False
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "a.mailidsrno"
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Visible = False
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "Timeout"
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Visible = False
        '
        'DataGridViewCheckBoxColumn1
        '
        Me.DataGridViewCheckBoxColumn1.HeaderText = "Select"
        Me.DataGridViewCheckBoxColumn1.Name = "DataGridViewCheckBoxColumn1"
        Me.DataGridViewCheckBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn18
        '
        Me.DataGridViewTextBoxColumn18.HeaderText = "Mail No"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.ReadOnly = True
        Me.DataGridViewTextBoxColumn18.Width = 50
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.HeaderText = "To Address"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        Me.DataGridViewTextBoxColumn19.ReadOnly = True
        Me.DataGridViewTextBoxColumn19.Width = 200
        '
        'DataGridViewTextBoxColumn20
        '
        Me.DataGridViewTextBoxColumn20.HeaderText = "CC_Add"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        Me.DataGridViewTextBoxColumn20.ReadOnly = True
        Me.DataGridViewTextBoxColumn20.Visible = False
        '
        'DataGridViewTextBoxColumn21
        '
        Me.DataGridViewTextBoxColumn21.HeaderText = "BCC_Add"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.ReadOnly = True
        Me.DataGridViewTextBoxColumn21.Visible = False
        '
        'DataGridViewTextBoxColumn22
        '
        Me.DataGridViewTextBoxColumn22.HeaderText = "Subject"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.ReadOnly = True
        Me.DataGridViewTextBoxColumn22.Width = 450
        '
        'DataGridViewTextBoxColumn23
        '
        Me.DataGridViewTextBoxColumn23.HeaderText = "Body"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.ReadOnly = True
        Me.DataGridViewTextBoxColumn23.Visible = False
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.HeaderText = "Att_Path"
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        Me.DataGridViewTextBoxColumn24.ReadOnly = True
        Me.DataGridViewTextBoxColumn24.Visible = False
        '
        'DataGridViewTextBoxColumn25
        '
        Me.DataGridViewTextBoxColumn25.HeaderText = "Status"
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.ReadOnly = True
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "Attempt"
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.ReadOnly = True
        Me.DataGridViewTextBoxColumn26.Width = 50
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "From_Add"
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.ReadOnly = True
        Me.DataGridViewTextBoxColumn27.Visible = False
        '
        'DataGridViewTextBoxColumn28
        '
        Me.DataGridViewTextBoxColumn28.HeaderText = "From_Pass"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.ReadOnly = True
        Me.DataGridViewTextBoxColumn28.Visible = False
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.HeaderText = "Mail_Server"
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        Me.DataGridViewTextBoxColumn29.ReadOnly = True
        Me.DataGridViewTextBoxColumn29.Visible = False
        '
        'DataGridViewTextBoxColumn30
        '
        Me.DataGridViewTextBoxColumn30.HeaderText = "SMTP_Port"
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.ReadOnly = True
        Me.DataGridViewTextBoxColumn30.Visible = False
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "SSL_Enable"
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.ReadOnly = True
        Me.DataGridViewTextBoxColumn31.Visible = False
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.HeaderText = "Ver_no"
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.ReadOnly = True
        Me.DataGridViewTextBoxColumn32.Visible = False
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.HeaderText = "mailidsrno"
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        Me.DataGridViewTextBoxColumn33.Visible = False
        '
        'TabConMails
        '
        Me.TabConMails.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabConMails.Controls.Add(Me.TabSendingMails)
        Me.TabConMails.Controls.Add(Me.TabFailMails)
        Me.TabConMails.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabConMails.Location = New System.Drawing.Point(2, 38)
        Me.TabConMails.Name = "TabConMails"
        Me.TabConMails.SelectedIndex = 0
        Me.TabConMails.Size = New System.Drawing.Size(1014, 626)
        Me.TabConMails.TabIndex = 1295
        '
        'TabSendingMails
        '
        Me.TabSendingMails.Controls.Add(Me.dgvSendinMails)
        Me.TabSendingMails.Controls.Add(Me.Label4)
        Me.TabSendingMails.Controls.Add(Me.Panel3)
        Me.TabSendingMails.Controls.Add(Me.Label56)
        Me.TabSendingMails.Location = New System.Drawing.Point(4, 25)
        Me.TabSendingMails.Name = "TabSendingMails"
        Me.TabSendingMails.Padding = New System.Windows.Forms.Padding(3)
        Me.TabSendingMails.Size = New System.Drawing.Size(1006, 597)
        Me.TabSendingMails.TabIndex = 0
        Me.TabSendingMails.Text = "Sending Mails"
        Me.TabSendingMails.UseVisualStyleBackColor = True
        '
        'dgvSendinMails
        '
        Me.dgvSendinMails.AllowUserToAddRows = False
        Me.dgvSendinMails.AllowUserToDeleteRows = False
        Me.dgvSendinMails.AllowUserToResizeColumns = False
        Me.dgvSendinMails.AllowUserToResizeRows = False
        Me.dgvSendinMails.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvSendinMails.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvSendinMails.BackgroundColor = System.Drawing.Color.White
        Me.dgvSendinMails.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.dgvSendinMails.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.DeepSkyBlue
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvSendinMails.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvSendinMails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSendinMails.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Select1, Me.MailNo, Me.ToAdd, Me.CCAdd, Me.BCCAdd, Me.Subject, Me.Body, Me.AttPath, Me.Status, Me.Attempt, Me.FromAdd, Me.FromPass, Me.MailServer, Me.SMTPport, Me.SSLenable, Me.Verno, Me.mailidsrno, Me.Timeout, Me.ColPersonCd, Me.ColPersonName, Me.ColDocDate})
        Me.dgvSendinMails.EnableHeadersVisualStyles = False
        Me.dgvSendinMails.Location = New System.Drawing.Point(4, 70)
        Me.dgvSendinMails.Name = "dgvSendinMails"
        Me.dgvSendinMails.RowHeadersVisible = False
        Me.dgvSendinMails.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSendinMails.Size = New System.Drawing.Size(998, 521)
        Me.dgvSendinMails.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(1, 53)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(1005, 541)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Details"
        '
        'Panel3
        '
        Me.Panel3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel3.Controls.Add(Me.Label8)
        Me.Panel3.Controls.Add(Me.Label9)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.OptMan)
        Me.Panel3.Controls.Add(Me.OptAuto)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Controls.Add(Me.chkSelectAll)
        Me.Panel3.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel3.Location = New System.Drawing.Point(4, 19)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(998, 27)
        Me.Panel3.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Image = My.Resources.PendingSMS
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label8.Location = New System.Drawing.Point(686, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(107, 14)
        Me.Label8.TabIndex = 1300
        Me.Label8.Text = "      Pending email "
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Image = My.Resources.fail
        Me.Label9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label9.Location = New System.Drawing.Point(888, 7)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(104, 14)
        Me.Label9.TabIndex = 1300
        Me.Label9.Text = "      Failed to send"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Image = My.Resources.success
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(798, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(84, 14)
        Me.Label7.TabIndex = 1300
        Me.Label7.Text = "      email sent"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OptMan
        '
        Me.OptMan.AutoSize = True
        Me.OptMan.Location = New System.Drawing.Point(333, 5)
        Me.OptMan.Name = "OptMan"
        Me.OptMan.Size = New System.Drawing.Size(67, 18)
        Me.OptMan.TabIndex = 1299
        Me.OptMan.Text = "Manual"
        Me.OptMan.UseVisualStyleBackColor = True
        '
        'OptAuto
        '
        Me.OptAuto.AutoSize = True
        Me.OptAuto.Checked = True
        Me.OptAuto.Location = New System.Drawing.Point(234, 5)
        Me.OptAuto.Name = "OptAuto"
        Me.OptAuto.Size = New System.Drawing.Size(79, 18)
        Me.OptAuto.TabIndex = 1298
        Me.OptAuto.TabStop = True
        Me.OptAuto.Text = "Automatic"
        Me.OptAuto.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(118, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(95, 14)
        Me.Label6.TabIndex = 1297
        Me.Label6.Text = "Mail Send Type :"
        '
        'chkSelectAll
        '
        Me.chkSelectAll.AutoSize = True
        Me.chkSelectAll.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSelectAll.Location = New System.Drawing.Point(4, 5)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(77, 18)
        Me.chkSelectAll.TabIndex = 1296
        Me.chkSelectAll.Text = "Select All"
        Me.chkSelectAll.UseVisualStyleBackColor = True
        '
        'Label56
        '
        Me.Label56.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label56.BackColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(253, Byte), Integer))
        Me.Label56.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Navy
        Me.Label56.Location = New System.Drawing.Point(1, 2)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(1005, 47)
        Me.Label56.TabIndex = 3
        Me.Label56.Text = "Select Options"
        '
        'TabFailMails
        '
        Me.TabFailMails.Controls.Add(Me.dgvFaliuoreMails)
        Me.TabFailMails.Controls.Add(Me.Panel2)
        Me.TabFailMails.Location = New System.Drawing.Point(4, 25)
        Me.TabFailMails.Name = "TabFailMails"
        Me.TabFailMails.Padding = New System.Windows.Forms.Padding(3)
        Me.TabFailMails.Size = New System.Drawing.Size(1006, 597)
        Me.TabFailMails.TabIndex = 1
        Me.TabFailMails.Text = "Failure Mails"
        Me.TabFailMails.UseVisualStyleBackColor = True
        '
        'dgvFaliuoreMails
        '
        Me.dgvFaliuoreMails.AllowUserToAddRows = False
        Me.dgvFaliuoreMails.AllowUserToDeleteRows = False
        Me.dgvFaliuoreMails.AllowUserToResizeRows = False
        Me.dgvFaliuoreMails.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvFaliuoreMails.BackgroundColor = System.Drawing.Color.FromArgb(CType(CType(219, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(241, Byte), Integer))
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.DeepSkyBlue
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvFaliuoreMails.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvFaliuoreMails.ColumnHeadersHeight = 37
        Me.dgvFaliuoreMails.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.clmSelect, Me.clmMailNo, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7, Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12, Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.clmVer_no, Me.clmmailidsrno})
        Me.dgvFaliuoreMails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvFaliuoreMails.EnableHeadersVisualStyles = False
        Me.dgvFaliuoreMails.Location = New System.Drawing.Point(3, 37)
        Me.dgvFaliuoreMails.Name = "dgvFaliuoreMails"
        Me.dgvFaliuoreMails.RowHeadersVisible = False
        Me.dgvFaliuoreMails.Size = New System.Drawing.Size(1000, 557)
        Me.dgvFaliuoreMails.TabIndex = 1296
        '
        'clmSelect
        '
        Me.clmSelect.FillWeight = 10.0!
        Me.clmSelect.HeaderText = "Select"
        Me.clmSelect.Name = "clmSelect"
        '
        'clmMailNo
        '
        Me.clmMailNo.FillWeight = 20.0!
        Me.clmMailNo.HeaderText = "Mail No"
        Me.clmMailNo.Name = "clmMailNo"
        Me.clmMailNo.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.FillWeight = 35.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "To Address"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "CC_Add"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "BCC_Add"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.FillWeight = 35.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "Subject"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Body"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Att_Path"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.FillWeight = 20.0!
        Me.DataGridViewTextBoxColumn8.HeaderText = "Status"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.FillWeight = 10.0!
        Me.DataGridViewTextBoxColumn9.HeaderText = "Attempt"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "From_Add"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "From_Pass"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Mail_Server"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "SMTP_Port"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.HeaderText = "SSL_Enable"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        '
        'clmVer_no
        '
        Me.clmVer_no.HeaderText = "Ver_no"
        Me.clmVer_no.Name = "clmVer_no"
        Me.clmVer_no.ReadOnly = True
        Me.clmVer_no.Visible = False
        '
        'clmmailidsrno
        '
        Me.clmmailidsrno.HeaderText = "mailidsrno"
        Me.clmmailidsrno.Name = "clmmailidsrno"
        Me.clmmailidsrno.Visible = False
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btSelectAll)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1000, 34)
        Me.Panel2.TabIndex = 1295
        '
        'btSelectAll
        '
        Me.btSelectAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.btSelectAll.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(27, Byte), Integer), CType(CType(161, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.btSelectAll.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btSelectAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.btSelectAll.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btSelectAll.Location = New System.Drawing.Point(2, 3)
        Me.btSelectAll.Name = "btSelectAll"
        Me.btSelectAll.Size = New System.Drawing.Size(94, 29)
        Me.btSelectAll.TabIndex = 1294
        Me.btSelectAll.Text = "Select &All"
        Me.btSelectAll.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label2.Location = New System.Drawing.Point(797, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(172, 24)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = "DOCTOR INVOICE"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label1.Location = New System.Drawing.Point(43, 200)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(156, 24)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "SS - CareWorks II"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Image7)
        Me.Panel1.Controls.Add(Me.Image6)
        Me.Panel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Panel1.Size = New System.Drawing.Size(1014, 33)
        Me.Panel1.TabIndex = 1296
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(849, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(111, 20)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "SENDING MAILS"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label5.Location = New System.Drawing.Point(43, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(123, 20)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "SS - CareWorks II"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Image7
        '
        Me.Image7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Image7.BackColor = System.Drawing.Color.Transparent
        Me.Image7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image7.Location = New System.Drawing.Point(975, 1)
        Me.Image7.Name = "Image7"
        Me.Image7.Size = New System.Drawing.Size(31, 27)
        Me.Image7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image7.TabIndex = 11
        Me.Image7.TabStop = False
        '
        'Image6
        '
        Me.Image6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Image6.Location = New System.Drawing.Point(2, 1)
        Me.Image6.Name = "Image6"
        Me.Image6.Size = New System.Drawing.Size(31, 27)
        Me.Image6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Image6.TabIndex = 12
        Me.Image6.TabStop = False
        '
        'lblHelp
        '
        Me.lblHelp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHelp.BackColor = System.Drawing.Color.DodgerBlue
        Me.lblHelp.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHelp.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHelp.ForeColor = System.Drawing.Color.White
        Me.lblHelp.Location = New System.Drawing.Point(3, 664)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHelp.Size = New System.Drawing.Size(655, 24)
        Me.lblHelp.TabIndex = 1301
        Me.lblHelp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel4.Controls.Add(Me.lbltime)
        Me.Panel4.Controls.Add(Me.lblDate)
        Me.Panel4.Controls.Add(Me.Label62)
        Me.Panel4.Controls.Add(Me.lbluserid)
        Me.Panel4.Controls.Add(Me.PictureBox2)
        Me.Panel4.Controls.Add(Me.LinkLabel2)
        Me.Panel4.Controls.Add(Me.LinkLabel1)
        Me.Panel4.Controls.Add(Me.Label59)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.PictureBox3)
        Me.Panel4.Location = New System.Drawing.Point(-3, 695)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(1020, 41)
        Me.Panel4.TabIndex = 1302
        '
        'lbltime
        '
        Me.lbltime.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbltime.Font = New System.Drawing.Font("Arial", 7.23!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltime.Location = New System.Drawing.Point(917, 23)
        Me.lbltime.Name = "lbltime"
        Me.lbltime.Size = New System.Drawing.Size(56, 14)
        Me.lbltime.TabIndex = 1019
        Me.lbltime.Text = "00:00 AM"
        Me.lbltime.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDate
        '
        Me.lblDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDate.AutoSize = True
        Me.lblDate.Font = New System.Drawing.Font("Arial", 7.23!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.Location = New System.Drawing.Point(860, 24)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(61, 13)
        Me.lblDate.TabIndex = 1016
        Me.lblDate.Text = "00/00/0000"
        '
        'Label62
        '
        Me.Label62.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Arial", 7.23!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(861, 10)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(40, 13)
        Me.Label62.TabIndex = 1017
        Me.Label62.Text = "User ID"
        '
        'lbluserid
        '
        Me.lbluserid.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbluserid.Font = New System.Drawing.Font("Arial", 7.23!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbluserid.Location = New System.Drawing.Point(926, 9)
        Me.lbluserid.Name = "lbluserid"
        Me.lbluserid.Size = New System.Drawing.Size(47, 15)
        Me.lbluserid.TabIndex = 1018
        Me.lbluserid.Text = "AAAAA"
        Me.lbluserid.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackgroundImage = My.Resources.user3
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox2.Location = New System.Drawing.Point(982, 8)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(31, 29)
        Me.PictureBox2.TabIndex = 1015
        Me.PictureBox2.TabStop = False
        '
        'LinkLabel2
        '
        Me.LinkLabel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.Location = New System.Drawing.Point(329, 23)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(166, 14)
        Me.LinkLabel2.TabIndex = 1014
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Enquiry - info@vendor.example"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(498, 23)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(151, 14)
        Me.LinkLabel1.TabIndex = 1013
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Visit us - www.vendor.example"
        '
        'Label59
        '
        Me.Label59.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Arial", 7.23!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(122, 24)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(201, 13)
        Me.Label59.TabIndex = 1011
        Me.Label59.Text = "+00-00-00000000 Fax. +00-00-00000001"
        '
        'Label17
        '
        Me.Label17.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 7.23!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Navy
        Me.Label17.Location = New System.Drawing.Point(122, 10)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(118, 13)
        Me.Label17.TabIndex = 1012
        Me.Label17.Text = "Systems && Services Ltd."
        '
        'PictureBox3
        '
        Me.PictureBox3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox3.BackgroundImage = My.Resources.selraro_logo
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox3.Location = New System.Drawing.Point(1, 6)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(114, 29)
        Me.PictureBox3.TabIndex = 1010
        Me.PictureBox3.TabStop = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 10000
        '
        'BtnExit
        '
        Me.BtnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnExit.BackColor = System.Drawing.Color.DodgerBlue
        Me.BtnExit.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.BtnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnExit.Font = New System.Drawing.Font("Calibri", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnExit.ForeColor = System.Drawing.Color.White
        Me.BtnExit.Location = New System.Drawing.Point(935, 665)
        Me.BtnExit.Name = "BtnExit"
        Me.BtnExit.Size = New System.Drawing.Size(75, 27)
        Me.BtnExit.TabIndex = 1303
        Me.BtnExit.Text = "E&xit"
        Me.BtnExit.UseVisualStyleBackColor = False
        '
        'btnStop
        '
        Me.btnStop.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnStop.BackColor = System.Drawing.Color.DimGray
        Me.btnStop.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnStop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStop.Font = New System.Drawing.Font("Calibri", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStop.ForeColor = System.Drawing.Color.White
        Me.btnStop.Image = My.Resources.stopicon
        Me.btnStop.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnStop.Location = New System.Drawing.Point(854, 665)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(78, 27)
        Me.btnStop.TabIndex = 1294
        Me.btnStop.Text = "S&TOP"
        Me.btnStop.UseVisualStyleBackColor = False
        '
        'btnSend
        '
        Me.btnSend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSend.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.btnSend.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnSend.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSend.Font = New System.Drawing.Font("Calibri", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSend.ForeColor = System.Drawing.Color.White
        Me.btnSend.Image = My.Resources.emailicon
        Me.btnSend.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSend.Location = New System.Drawing.Point(773, 665)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(78, 27)
        Me.btnSend.TabIndex = 1293
        Me.btnSend.Text = "&SEND"
        Me.btnSend.UseVisualStyleBackColor = False
        '
        'btResend
        '
        Me.btResend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btResend.BackColor = System.Drawing.Color.DarkSlateBlue
        Me.btResend.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btResend.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btResend.Font = New System.Drawing.Font("Calibri", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btResend.ForeColor = System.Drawing.Color.White
        Me.btResend.Image = My.Resources.emailicon
        Me.btResend.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btResend.Location = New System.Drawing.Point(663, 665)
        Me.btResend.Name = "btResend"
        Me.btResend.Size = New System.Drawing.Size(104, 27)
        Me.btResend.TabIndex = 1292
        Me.btResend.Text = "&RESEND"
        Me.btResend.UseVisualStyleBackColor = False
        Me.btResend.Visible = False
        '
        'Select1
        '
        Me.Select1.FillWeight = 10.0!
        Me.Select1.HeaderText = "Select"
        Me.Select1.Name = "Select1"
        Me.Select1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Select1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'MailNo
        '
        Me.MailNo.FillWeight = 12.8667!
        Me.MailNo.HeaderText = "Mail No"
        Me.MailNo.Name = "MailNo"
        Me.MailNo.ReadOnly = True
        '
        'ToAdd
        '
        Me.ToAdd.FillWeight = 30.0!
        Me.ToAdd.HeaderText = "To Address"
        Me.ToAdd.Name = "ToAdd"
        Me.ToAdd.ReadOnly = True
        '
        'CCAdd
        '
        Me.CCAdd.HeaderText = "CC_Add"
        Me.CCAdd.Name = "CCAdd"
        Me.CCAdd.Visible = False
        '
        'BCCAdd
        '
        Me.BCCAdd.HeaderText = "BCC_Add"
        Me.BCCAdd.Name = "BCCAdd"
        Me.BCCAdd.Visible = False
        '
        'Subject
        '
        Me.Subject.FillWeight = 50.0!
        Me.Subject.HeaderText = "Subject"
        Me.Subject.Name = "Subject"
        Me.Subject.ReadOnly = True
        '
        'Body
        '
        Me.Body.HeaderText = "Body"
        Me.Body.Name = "Body"
        Me.Body.Visible = False
        '
        'AttPath
        '
        Me.AttPath.HeaderText = "Att_Path"
        Me.AttPath.Name = "AttPath"
        Me.AttPath.Visible = False
        '
        'Status
        '
        Me.Status.FillWeight = 10.0!
        Me.Status.HeaderText = "Status"
        Me.Status.Name = "Status"
        Me.Status.ReadOnly = True
        Me.Status.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Status.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'Attempt
        '
        Me.Attempt.FillWeight = 10.0!
        Me.Attempt.HeaderText = "Attempts"
        Me.Attempt.Name = "Attempt"
        Me.Attempt.ReadOnly = True
        '
        'FromAdd
        '
        Me.FromAdd.HeaderText = "From_Add"
        Me.FromAdd.Name = "FromAdd"
        Me.FromAdd.Visible = False
        '
        'FromPass
        '
        Me.FromPass.HeaderText = "From_Pass"
        Me.FromPass.Name = "FromPass"
        Me.FromPass.Visible = False
        '
        'MailServer
        '
        Me.MailServer.HeaderText = "Mail_Server"
        Me.MailServer.Name = "MailServer"
        Me.MailServer.Visible = False
        '
        'SMTPport
        '
        Me.SMTPport.HeaderText = "SMTP_Port"
        Me.SMTPport.Name = "SMTPport"
        Me.SMTPport.Visible = False
        '
        'SSLenable
        '
        Me.SSLenable.HeaderText = "SSL_Enable"
        Me.SSLenable.Name = "SSLenable"
        Me.SSLenable.Visible = False
        '
        'Verno
        '
        Me.Verno.HeaderText = "Ver_no"
        Me.Verno.Name = "Verno"
        Me.Verno.Visible = False
        '
        'mailidsrno
        '
        Me.mailidsrno.HeaderText = "a.mailidsrno"
        Me.mailidsrno.Name = "mailidsrno"
        Me.mailidsrno.Visible = False
        '
        'Timeout
        '
        Me.Timeout.HeaderText = "Timeout"
        Me.Timeout.Name = "Timeout"
        Me.Timeout.Visible = False
        '
        'ColPersonCd
        '
        Me.ColPersonCd.FillWeight = 10.0!
        Me.ColPersonCd.HeaderText = "Person Code"
        Me.ColPersonCd.Name = "ColPersonCd"
        Me.ColPersonCd.ReadOnly = True
        '
        'ColPersonName
        '
        Me.ColPersonName.FillWeight = 40.0!
        Me.ColPersonName.HeaderText = "Person Name"
        Me.ColPersonName.Name = "ColPersonName"
        Me.ColPersonName.ReadOnly = True
        '
        'ColDocDate
        '
        Me.ColDocDate.FillWeight = 13.0!
        Me.ColDocDate.HeaderText = "Document Date"
        Me.ColDocDate.Name = "ColDocDate"
        Me.ColDocDate.ReadOnly = True
        '
        'frmSendingMails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1014, 737)
        Me.Controls.Add(Me.BtnExit)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.lblHelp)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TabConMails)
        Me.Controls.Add(Me.btnStop)
        Me.Controls.Add(Me.btnSend)
        Me.Controls.Add(Me.btResend)
        Me.Controls.Add(Me.lblMessage)
        Me.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSendingMails"
        Me.Text = "SENDING MAILS"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TabConMails.ResumeLayout(False)
        Me.TabSendingMails.ResumeLayout(False)
        CType(Me.dgvSendinMails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TabFailMails.ResumeLayout(False)
        CType(Me.dgvFaliuoreMails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.Image7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Image6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewCheckBoxColumn1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btResend As System.Windows.Forms.Button
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents btnStop As System.Windows.Forms.Button
    Friend WithEvents TabConMails As System.Windows.Forms.TabControl
    Friend WithEvents TabSendingMails As System.Windows.Forms.TabPage
    Friend WithEvents TabFailMails As System.Windows.Forms.TabPage
    Friend WithEvents btSelectAll As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents dgvFaliuoreMails As System.Windows.Forms.DataGridView
    Friend WithEvents clmSelect As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents clmMailNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmVer_no As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents clmmailidsrno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgvSendinMails As System.Windows.Forms.DataGridView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents chkSelectAll As System.Windows.Forms.CheckBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Image7 As System.Windows.Forms.PictureBox
    Public WithEvents Image6 As System.Windows.Forms.PictureBox
    Friend WithEvents OptMan As System.Windows.Forms.RadioButton
    Friend WithEvents OptAuto As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Public WithEvents lblHelp As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lbltime As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents lbluserid As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents BtnExit As System.Windows.Forms.Button
    Friend WithEvents Select1 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents MailNo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToAdd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CCAdd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BCCAdd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Subject As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Body As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AttPath As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Status As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Attempt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FromAdd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents FromPass As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MailServer As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SMTPport As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SSLenable As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Verno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents mailidsrno As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Timeout As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPersonCd As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColPersonName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ColDocDate As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
