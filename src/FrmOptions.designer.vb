<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmOptions
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOptions))
        Me.txtAnt2RxSensitivity = New System.Windows.Forms.TextBox()
        Me.btnSecurity = New System.Windows.Forms.Button()
        Me.btnGeneral = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtPassword2New2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.btnSetNewPassword2 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblSensitivityTitle = New System.Windows.Forms.Label()
        Me.txtAnt2RFIDPower = New System.Windows.Forms.TextBox()
        Me.lblAnt2RG900PowerUoM = New System.Windows.Forms.Label()
        Me.txtPassword2Current = New System.Windows.Forms.TextBox()
        Me.txtPassword2New1 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblCurrentPassword = New System.Windows.Forms.Label()
        Me.btnSetNewPassword = New System.Windows.Forms.Button()
        Me.txtNewPassword2 = New System.Windows.Forms.TextBox()
        Me.lblNewPassword2 = New System.Windows.Forms.Label()
        Me.txtNewPassword1 = New System.Windows.Forms.TextBox()
        Me.lblNewPassword1 = New System.Windows.Forms.Label()
        Me.txtCurrentPassword = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.tabSecurity = New System.Windows.Forms.TabPage()
        Me.cbEnableVerboseLogging = New System.Windows.Forms.CheckBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.lblSeparator = New System.Windows.Forms.Label()
        Me.cbEnableAnt4 = New System.Windows.Forms.CheckBox()
        Me.cbEnableAnt3 = New System.Windows.Forms.CheckBox()
        Me.cbEnableAnt2 = New System.Windows.Forms.CheckBox()
        Me.cbEnableAnt1 = New System.Windows.Forms.CheckBox()
        Me.txtUserId4 = New System.Windows.Forms.TextBox()
        Me.txtUserId3 = New System.Windows.Forms.TextBox()
        Me.txtUserId2 = New System.Windows.Forms.TextBox()
        Me.lblUserId = New System.Windows.Forms.Label()
        Me.txtUserId1 = New System.Windows.Forms.TextBox()
        Me.txtReaderIP = New System.Windows.Forms.TextBox()
        Me.lblIPAddress = New System.Windows.Forms.Label()
        Me.txtAnt4RxSensitivity = New System.Windows.Forms.TextBox()
        Me.lblAntenna4 = New System.Windows.Forms.Label()
        Me.txtAnt4RFIDPower = New System.Windows.Forms.TextBox()
        Me.lblAnt4RG900PowerUoM = New System.Windows.Forms.Label()
        Me.txtAnt3RxSensitivity = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblAntenna3 = New System.Windows.Forms.Label()
        Me.txtAnt3RFIDPower = New System.Windows.Forms.TextBox()
        Me.tlpMenu = New System.Windows.Forms.TableLayoutPanel()
        Me.lblAnt3RG900PowerUoM = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblAntenna2 = New System.Windows.Forms.Label()
        Me.lblAntenna1 = New System.Windows.Forms.Label()
        Me.txtFromAddress = New System.Windows.Forms.TextBox()
        Me.lblToAddress = New System.Windows.Forms.Label()
        Me.txtToAddress = New System.Windows.Forms.TextBox()
        Me.tabDatabase = New System.Windows.Forms.TabPage()
        Me.lblSQLConnectionString = New System.Windows.Forms.Label()
        Me.txtSQLConnectionString = New System.Windows.Forms.TextBox()
        Me.btnSQLTest = New System.Windows.Forms.Button()
        Me.tabEmailNotification = New System.Windows.Forms.TabPage()
        Me.chkEnableEmailNotifications = New System.Windows.Forms.CheckBox()
        Me.lblSMTPServerName = New System.Windows.Forms.Label()
        Me.txtSMTPServerName = New System.Windows.Forms.TextBox()
        Me.lblFromAdrs = New System.Windows.Forms.Label()
        Me.lblSubject = New System.Windows.Forms.Label()
        Me.txtSubject = New System.Windows.Forms.TextBox()
        Me.btnSendTestEmail = New System.Windows.Forms.Button()
        Me.lblOptionName = New System.Windows.Forms.Label()
        Me.txtAnt1RxSensitivity = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblPowerTitle = New System.Windows.Forms.Label()
        Me.tbcPanels = New System.Windows.Forms.TabControl()
        Me.tabGeneral = New System.Windows.Forms.TabPage()
        Me.lblStationName = New System.Windows.Forms.Label()
        Me.txtStationName = New System.Windows.Forms.TextBox()
        Me.lblHostIPAdrs = New System.Windows.Forms.Label()
        Me.txtCoreEndpointName = New System.Windows.Forms.TextBox()
        Me.tabRFIDReader = New System.Windows.Forms.TabPage()
        Me.txtAnt1RFIDPower = New System.Windows.Forms.TextBox()
        Me.lblAnt1RG900PowerUoM = New System.Windows.Forms.Label()
        Me.txtAssemblySuffixes = New System.Windows.Forms.TextBox()
        Me.lblAssemblySuffixes = New System.Windows.Forms.Label()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tabSecurity.SuspendLayout()
        Me.tlpMenu.SuspendLayout()
        Me.tabDatabase.SuspendLayout()
        Me.tabEmailNotification.SuspendLayout()
        Me.tbcPanels.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        Me.tabRFIDReader.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtAnt2RxSensitivity
        '
        Me.txtAnt2RxSensitivity.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnt2RxSensitivity.Location = New System.Drawing.Point(400, 215)
        Me.txtAnt2RxSensitivity.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtAnt2RxSensitivity.Name = "txtAnt2RxSensitivity"
        Me.txtAnt2RxSensitivity.Size = New System.Drawing.Size(75, 34)
        Me.txtAnt2RxSensitivity.TabIndex = 37
        '
        'btnSecurity
        '
        Me.btnSecurity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnSecurity.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSecurity.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSecurity.Location = New System.Drawing.Point(4, 66)
        Me.btnSecurity.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnSecurity.Name = "btnSecurity"
        Me.btnSecurity.Size = New System.Drawing.Size(243, 54)
        Me.btnSecurity.TabIndex = 1
        Me.btnSecurity.Text = "Security"
        Me.btnSecurity.UseVisualStyleBackColor = True
        '
        'btnGeneral
        '
        Me.btnGeneral.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnGeneral.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGeneral.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGeneral.Location = New System.Drawing.Point(4, 4)
        Me.btnGeneral.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnGeneral.Name = "btnGeneral"
        Me.btnGeneral.Size = New System.Drawing.Size(243, 54)
        Me.btnGeneral.TabIndex = 0
        Me.btnGeneral.Text = "General"
        Me.btnGeneral.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(107, 41)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(174, 25)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "New Password"
        '
        'txtPassword2New2
        '
        Me.txtPassword2New2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPassword2New2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword2New2.Location = New System.Drawing.Point(300, 121)
        Me.txtPassword2New2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtPassword2New2.Name = "txtPassword2New2"
        Me.txtPassword2New2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtPassword2New2.Size = New System.Drawing.Size(289, 35)
        Me.txtPassword2New2.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(47, 127)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(228, 25)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Re-type New Password"
        '
        'btnSetNewPassword2
        '
        Me.btnSetNewPassword2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetNewPassword2.Location = New System.Drawing.Point(300, 165)
        Me.btnSetNewPassword2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnSetNewPassword2.Name = "btnSetNewPassword2"
        Me.btnSetNewPassword2.Size = New System.Drawing.Size(261, 46)
        Me.btnSetNewPassword2.TabIndex = 4
        Me.btnSetNewPassword2.Text = "Set New Password"
        Me.btnSetNewPassword2.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(136, 82)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(148, 25)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "New Password"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(484, 219)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 29)
        Me.Label8.TabIndex = 40
        Me.Label8.Text = "dBm"
        '
        'lblSensitivityTitle
        '
        Me.lblSensitivityTitle.AutoSize = True
        Me.lblSensitivityTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSensitivityTitle.Location = New System.Drawing.Point(369, 85)
        Me.lblSensitivityTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSensitivityTitle.Name = "lblSensitivityTitle"
        Me.lblSensitivityTitle.Size = New System.Drawing.Size(131, 29)
        Me.lblSensitivityTitle.TabIndex = 35
        Me.lblSensitivityTitle.Text = "Sensitivity"
        '
        'txtAnt2RFIDPower
        '
        Me.txtAnt2RFIDPower.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnt2RFIDPower.Location = New System.Drawing.Point(187, 215)
        Me.txtAnt2RFIDPower.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtAnt2RFIDPower.Name = "txtAnt2RFIDPower"
        Me.txtAnt2RFIDPower.Size = New System.Drawing.Size(75, 34)
        Me.txtAnt2RFIDPower.TabIndex = 36
        '
        'lblAnt2RG900PowerUoM
        '
        Me.lblAnt2RG900PowerUoM.AutoSize = True
        Me.lblAnt2RG900PowerUoM.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnt2RG900PowerUoM.Location = New System.Drawing.Point(273, 219)
        Me.lblAnt2RG900PowerUoM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAnt2RG900PowerUoM.Name = "lblAnt2RG900PowerUoM"
        Me.lblAnt2RG900PowerUoM.Size = New System.Drawing.Size(63, 29)
        Me.lblAnt2RG900PowerUoM.TabIndex = 38
        Me.lblAnt2RG900PowerUoM.Text = "dBm"
        '
        'txtPassword2Current
        '
        Me.txtPassword2Current.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPassword2Current.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword2Current.Location = New System.Drawing.Point(300, 34)
        Me.txtPassword2Current.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtPassword2Current.Name = "txtPassword2Current"
        Me.txtPassword2Current.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtPassword2Current.Size = New System.Drawing.Size(289, 35)
        Me.txtPassword2Current.TabIndex = 0
        '
        'txtPassword2New1
        '
        Me.txtPassword2New1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPassword2New1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword2New1.Location = New System.Drawing.Point(300, 76)
        Me.txtPassword2New1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtPassword2New1.Name = "txtPassword2New1"
        Me.txtPassword2New1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtPassword2New1.Size = New System.Drawing.Size(289, 35)
        Me.txtPassword2New1.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtPassword2Current)
        Me.GroupBox2.Controls.Add(Me.txtPassword2New1)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtPassword2New2)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.btnSetNewPassword2)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(4, 224)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox2.Size = New System.Drawing.Size(615, 219)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "TITAN 280: Reader Password"
        Me.GroupBox2.Visible = False
        '
        'lblCurrentPassword
        '
        Me.lblCurrentPassword.AutoSize = True
        Me.lblCurrentPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentPassword.Location = New System.Drawing.Point(111, 34)
        Me.lblCurrentPassword.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCurrentPassword.Name = "lblCurrentPassword"
        Me.lblCurrentPassword.Size = New System.Drawing.Size(174, 25)
        Me.lblCurrentPassword.TabIndex = 0
        Me.lblCurrentPassword.Text = "New Password"
        '
        'btnSetNewPassword
        '
        Me.btnSetNewPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetNewPassword.Location = New System.Drawing.Point(304, 159)
        Me.btnSetNewPassword.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnSetNewPassword.Name = "btnSetNewPassword"
        Me.btnSetNewPassword.Size = New System.Drawing.Size(261, 46)
        Me.btnSetNewPassword.TabIndex = 0
        Me.btnSetNewPassword.Text = "Set New Password"
        Me.btnSetNewPassword.UseVisualStyleBackColor = True
        '
        'txtNewPassword2
        '
        Me.txtNewPassword2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNewPassword2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewPassword2.Location = New System.Drawing.Point(304, 114)
        Me.txtNewPassword2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtNewPassword2.Name = "txtNewPassword2"
        Me.txtNewPassword2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtNewPassword2.Size = New System.Drawing.Size(289, 35)
        Me.txtNewPassword2.TabIndex = 6
        '
        'lblNewPassword2
        '
        Me.lblNewPassword2.AutoSize = True
        Me.lblNewPassword2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewPassword2.Location = New System.Drawing.Point(51, 121)
        Me.lblNewPassword2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNewPassword2.Name = "lblNewPassword2"
        Me.lblNewPassword2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNewPassword2.Size = New System.Drawing.Size(228, 25)
        Me.lblNewPassword2.TabIndex = 4
        Me.lblNewPassword2.Text = "Re-type New Password"
        '
        'txtNewPassword1
        '
        Me.txtNewPassword1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNewPassword1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewPassword1.Location = New System.Drawing.Point(304, 70)
        Me.txtNewPassword1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtNewPassword1.Name = "txtNewPassword1"
        Me.txtNewPassword1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtNewPassword1.Size = New System.Drawing.Size(289, 35)
        Me.txtNewPassword1.TabIndex = 5
        '
        'lblNewPassword1
        '
        Me.lblNewPassword1.AutoSize = True
        Me.lblNewPassword1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewPassword1.Location = New System.Drawing.Point(140, 76)
        Me.lblNewPassword1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNewPassword1.Name = "lblNewPassword1"
        Me.lblNewPassword1.Size = New System.Drawing.Size(148, 25)
        Me.lblNewPassword1.TabIndex = 2
        Me.lblNewPassword1.Text = "New Password"
        '
        'txtCurrentPassword
        '
        Me.txtCurrentPassword.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCurrentPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCurrentPassword.Location = New System.Drawing.Point(304, 28)
        Me.txtCurrentPassword.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtCurrentPassword.Name = "txtCurrentPassword"
        Me.txtCurrentPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.txtCurrentPassword.Size = New System.Drawing.Size(289, 35)
        Me.txtCurrentPassword.TabIndex = 4
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblCurrentPassword)
        Me.GroupBox1.Controls.Add(Me.btnSetNewPassword)
        Me.GroupBox1.Controls.Add(Me.txtNewPassword2)
        Me.GroupBox1.Controls.Add(Me.lblNewPassword2)
        Me.GroupBox1.Controls.Add(Me.txtNewPassword1)
        Me.GroupBox1.Controls.Add(Me.lblNewPassword1)
        Me.GroupBox1.Controls.Add(Me.txtCurrentPassword)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(4, 4)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(615, 213)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Application Password"
        '
        'tabSecurity
        '
        Me.tabSecurity.Controls.Add(Me.GroupBox1)
        Me.tabSecurity.Controls.Add(Me.GroupBox2)
        Me.tabSecurity.Location = New System.Drawing.Point(4, 5)
        Me.tabSecurity.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tabSecurity.Name = "tabSecurity"
        Me.tabSecurity.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tabSecurity.Size = New System.Drawing.Size(755, 444)
        Me.tabSecurity.TabIndex = 1
        Me.tabSecurity.Text = "Security"
        Me.tabSecurity.UseVisualStyleBackColor = True
        '
        'cbEnableVerboseLogging
        '
        Me.cbEnableVerboseLogging.Appearance = System.Windows.Forms.Appearance.Button
        Me.cbEnableVerboseLogging.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cbEnableVerboseLogging.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbEnableVerboseLogging.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cbEnableVerboseLogging.ImageIndex = 1
        Me.cbEnableVerboseLogging.ImageList = Me.ImageList1
        Me.cbEnableVerboseLogging.Location = New System.Drawing.Point(263, 521)
        Me.cbEnableVerboseLogging.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cbEnableVerboseLogging.Name = "cbEnableVerboseLogging"
        Me.cbEnableVerboseLogging.Size = New System.Drawing.Size(360, 60)
        Me.cbEnableVerboseLogging.TabIndex = 108
        Me.cbEnableVerboseLogging.Text = "Enable Verbose Logging"
        Me.cbEnableVerboseLogging.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cbEnableVerboseLogging.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cbEnableVerboseLogging.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "switch_on.png")
        Me.ImageList1.Images.SetKeyName(1, "switch_off.png")
        '
        'lblSeparator
        '
        Me.lblSeparator.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSeparator.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSeparator.Location = New System.Drawing.Point(268, 506)
        Me.lblSeparator.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSeparator.Name = "lblSeparator"
        Me.lblSeparator.Size = New System.Drawing.Size(756, 2)
        Me.lblSeparator.TabIndex = 105
        '
        'cbEnableAnt4
        '
        Me.cbEnableAnt4.AutoSize = True
        Me.cbEnableAnt4.Location = New System.Drawing.Point(20, 399)
        Me.cbEnableAnt4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cbEnableAnt4.Name = "cbEnableAnt4"
        Me.cbEnableAnt4.Size = New System.Drawing.Size(80, 20)
        Me.cbEnableAnt4.TabIndex = 92
        Me.cbEnableAnt4.Text = "Enabled"
        Me.cbEnableAnt4.UseVisualStyleBackColor = True
        '
        'cbEnableAnt3
        '
        Me.cbEnableAnt3.AutoSize = True
        Me.cbEnableAnt3.Location = New System.Drawing.Point(20, 326)
        Me.cbEnableAnt3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cbEnableAnt3.Name = "cbEnableAnt3"
        Me.cbEnableAnt3.Size = New System.Drawing.Size(80, 20)
        Me.cbEnableAnt3.TabIndex = 91
        Me.cbEnableAnt3.Text = "Enabled"
        Me.cbEnableAnt3.UseVisualStyleBackColor = True
        '
        'cbEnableAnt2
        '
        Me.cbEnableAnt2.AutoSize = True
        Me.cbEnableAnt2.Location = New System.Drawing.Point(20, 251)
        Me.cbEnableAnt2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cbEnableAnt2.Name = "cbEnableAnt2"
        Me.cbEnableAnt2.Size = New System.Drawing.Size(80, 20)
        Me.cbEnableAnt2.TabIndex = 90
        Me.cbEnableAnt2.Text = "Enabled"
        Me.cbEnableAnt2.UseVisualStyleBackColor = True
        '
        'cbEnableAnt1
        '
        Me.cbEnableAnt1.AutoSize = True
        Me.cbEnableAnt1.Location = New System.Drawing.Point(20, 176)
        Me.cbEnableAnt1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cbEnableAnt1.Name = "cbEnableAnt1"
        Me.cbEnableAnt1.Size = New System.Drawing.Size(80, 20)
        Me.cbEnableAnt1.TabIndex = 89
        Me.cbEnableAnt1.Text = "Enabled"
        Me.cbEnableAnt1.UseVisualStyleBackColor = True
        '
        'txtUserId4
        '
        Me.txtUserId4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserId4.Location = New System.Drawing.Point(604, 361)
        Me.txtUserId4.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtUserId4.MaxLength = 3
        Me.txtUserId4.Name = "txtUserId4"
        Me.txtUserId4.Size = New System.Drawing.Size(75, 34)
        Me.txtUserId4.TabIndex = 57
        '
        'txtUserId3
        '
        Me.txtUserId3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserId3.Location = New System.Drawing.Point(604, 290)
        Me.txtUserId3.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtUserId3.MaxLength = 3
        Me.txtUserId3.Name = "txtUserId3"
        Me.txtUserId3.Size = New System.Drawing.Size(75, 34)
        Me.txtUserId3.TabIndex = 56
        '
        'txtUserId2
        '
        Me.txtUserId2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserId2.Location = New System.Drawing.Point(604, 215)
        Me.txtUserId2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtUserId2.MaxLength = 3
        Me.txtUserId2.Name = "txtUserId2"
        Me.txtUserId2.Size = New System.Drawing.Size(75, 34)
        Me.txtUserId2.TabIndex = 55
        '
        'lblUserId
        '
        Me.lblUserId.AutoSize = True
        Me.lblUserId.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserId.Location = New System.Drawing.Point(573, 85)
        Me.lblUserId.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUserId.Name = "lblUserId"
        Me.lblUserId.Size = New System.Drawing.Size(139, 29)
        Me.lblUserId.TabIndex = 54
        Me.lblUserId.Text = "User ID No."
        '
        'txtUserId1
        '
        Me.txtUserId1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserId1.Location = New System.Drawing.Point(604, 140)
        Me.txtUserId1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtUserId1.MaxLength = 3
        Me.txtUserId1.Name = "txtUserId1"
        Me.txtUserId1.Size = New System.Drawing.Size(75, 34)
        Me.txtUserId1.TabIndex = 53
        '
        'txtReaderIP
        '
        Me.txtReaderIP.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReaderIP.Location = New System.Drawing.Point(371, 31)
        Me.txtReaderIP.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtReaderIP.Name = "txtReaderIP"
        Me.txtReaderIP.Size = New System.Drawing.Size(240, 34)
        Me.txtReaderIP.TabIndex = 52
        '
        'lblIPAddress
        '
        Me.lblIPAddress.AutoSize = True
        Me.lblIPAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIPAddress.Location = New System.Drawing.Point(132, 34)
        Me.lblIPAddress.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblIPAddress.Name = "lblIPAddress"
        Me.lblIPAddress.Size = New System.Drawing.Size(222, 29)
        Me.lblIPAddress.TabIndex = 51
        Me.lblIPAddress.Text = "Reader IP Address"
        '
        'txtAnt4RxSensitivity
        '
        Me.txtAnt4RxSensitivity.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnt4RxSensitivity.Location = New System.Drawing.Point(400, 361)
        Me.txtAnt4RxSensitivity.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtAnt4RxSensitivity.Name = "txtAnt4RxSensitivity"
        Me.txtAnt4RxSensitivity.Size = New System.Drawing.Size(75, 34)
        Me.txtAnt4RxSensitivity.TabIndex = 48
        '
        'lblAntenna4
        '
        Me.lblAntenna4.AutoSize = True
        Me.lblAntenna4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAntenna4.Location = New System.Drawing.Point(15, 366)
        Me.lblAntenna4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAntenna4.Name = "lblAntenna4"
        Me.lblAntenna4.Size = New System.Drawing.Size(125, 29)
        Me.lblAntenna4.TabIndex = 46
        Me.lblAntenna4.Text = "Antenna 4"
        '
        'txtAnt4RFIDPower
        '
        Me.txtAnt4RFIDPower.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnt4RFIDPower.Location = New System.Drawing.Point(187, 363)
        Me.txtAnt4RFIDPower.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtAnt4RFIDPower.Name = "txtAnt4RFIDPower"
        Me.txtAnt4RFIDPower.Size = New System.Drawing.Size(75, 34)
        Me.txtAnt4RFIDPower.TabIndex = 47
        '
        'lblAnt4RG900PowerUoM
        '
        Me.lblAnt4RG900PowerUoM.AutoSize = True
        Me.lblAnt4RG900PowerUoM.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnt4RG900PowerUoM.Location = New System.Drawing.Point(273, 367)
        Me.lblAnt4RG900PowerUoM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAnt4RG900PowerUoM.Name = "lblAnt4RG900PowerUoM"
        Me.lblAnt4RG900PowerUoM.Size = New System.Drawing.Size(63, 29)
        Me.lblAnt4RG900PowerUoM.TabIndex = 49
        Me.lblAnt4RG900PowerUoM.Text = "dBm"
        '
        'txtAnt3RxSensitivity
        '
        Me.txtAnt3RxSensitivity.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnt3RxSensitivity.Location = New System.Drawing.Point(400, 290)
        Me.txtAnt3RxSensitivity.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtAnt3RxSensitivity.Name = "txtAnt3RxSensitivity"
        Me.txtAnt3RxSensitivity.Size = New System.Drawing.Size(75, 34)
        Me.txtAnt3RxSensitivity.TabIndex = 43
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(484, 294)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(63, 29)
        Me.Label12.TabIndex = 45
        Me.Label12.Text = "dBm"
        '
        'lblAntenna3
        '
        Me.lblAntenna3.AutoSize = True
        Me.lblAntenna3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAntenna3.Location = New System.Drawing.Point(15, 293)
        Me.lblAntenna3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAntenna3.Name = "lblAntenna3"
        Me.lblAntenna3.Size = New System.Drawing.Size(125, 29)
        Me.lblAntenna3.TabIndex = 41
        Me.lblAntenna3.Text = "Antenna 3"
        '
        'txtAnt3RFIDPower
        '
        Me.txtAnt3RFIDPower.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnt3RFIDPower.Location = New System.Drawing.Point(187, 290)
        Me.txtAnt3RFIDPower.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtAnt3RFIDPower.Name = "txtAnt3RFIDPower"
        Me.txtAnt3RFIDPower.Size = New System.Drawing.Size(75, 34)
        Me.txtAnt3RFIDPower.TabIndex = 42
        '
        'tlpMenu
        '
        Me.tlpMenu.ColumnCount = 1
        Me.tlpMenu.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.tlpMenu.Controls.Add(Me.btnSecurity, 0, 1)
        Me.tlpMenu.Controls.Add(Me.btnGeneral, 0, 0)
        Me.tlpMenu.Location = New System.Drawing.Point(9, 12)
        Me.tlpMenu.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tlpMenu.Name = "tlpMenu"
        Me.tlpMenu.RowCount = 6
        Me.tlpMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.87765!))
        Me.tlpMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.87763!))
        Me.tlpMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.87764!))
        Me.tlpMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.4557!))
        Me.tlpMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.45569!))
        Me.tlpMenu.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 16.45569!))
        Me.tlpMenu.Size = New System.Drawing.Size(251, 369)
        Me.tlpMenu.TabIndex = 101
        '
        'lblAnt3RG900PowerUoM
        '
        Me.lblAnt3RG900PowerUoM.AutoSize = True
        Me.lblAnt3RG900PowerUoM.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnt3RG900PowerUoM.Location = New System.Drawing.Point(273, 294)
        Me.lblAnt3RG900PowerUoM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAnt3RG900PowerUoM.Name = "lblAnt3RG900PowerUoM"
        Me.lblAnt3RG900PowerUoM.Size = New System.Drawing.Size(63, 29)
        Me.lblAnt3RG900PowerUoM.TabIndex = 44
        Me.lblAnt3RG900PowerUoM.Text = "dBm"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOK.Location = New System.Drawing.Point(731, 526)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(132, 50)
        Me.btnOK.TabIndex = 102
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(892, 526)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(132, 50)
        Me.btnCancel.TabIndex = 104
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblVersion
        '
        Me.lblVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.Location = New System.Drawing.Point(55, 543)
        Me.lblVersion.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(140, 20)
        Me.lblVersion.TabIndex = 109
        Me.lblVersion.Text = "Version Number: "
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(484, 367)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(63, 29)
        Me.Label16.TabIndex = 50
        Me.Label16.Text = "dBm"
        '
        'lblAntenna2
        '
        Me.lblAntenna2.AutoSize = True
        Me.lblAntenna2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAntenna2.Location = New System.Drawing.Point(15, 218)
        Me.lblAntenna2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAntenna2.Name = "lblAntenna2"
        Me.lblAntenna2.Size = New System.Drawing.Size(125, 29)
        Me.lblAntenna2.TabIndex = 39
        Me.lblAntenna2.Text = "Antenna 2"
        '
        'lblAntenna1
        '
        Me.lblAntenna1.AutoSize = True
        Me.lblAntenna1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAntenna1.Location = New System.Drawing.Point(15, 143)
        Me.lblAntenna1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAntenna1.Name = "lblAntenna1"
        Me.lblAntenna1.Size = New System.Drawing.Size(125, 29)
        Me.lblAntenna1.TabIndex = 33
        Me.lblAntenna1.Text = "Antenna 1"
        '
        'txtFromAddress
        '
        Me.txtFromAddress.Location = New System.Drawing.Point(41, 132)
        Me.txtFromAddress.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtFromAddress.Name = "txtFromAddress"
        Me.txtFromAddress.Size = New System.Drawing.Size(420, 22)
        Me.txtFromAddress.TabIndex = 4
        '
        'lblToAddress
        '
        Me.lblToAddress.AutoSize = True
        Me.lblToAddress.Location = New System.Drawing.Point(37, 164)
        Me.lblToAddress.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblToAddress.Name = "lblToAddress"
        Me.lblToAddress.Size = New System.Drawing.Size(81, 16)
        Me.lblToAddress.TabIndex = 5
        Me.lblToAddress.Text = "To Address:"
        '
        'txtToAddress
        '
        Me.txtToAddress.Location = New System.Drawing.Point(41, 186)
        Me.txtToAddress.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtToAddress.Name = "txtToAddress"
        Me.txtToAddress.Size = New System.Drawing.Size(420, 22)
        Me.txtToAddress.TabIndex = 6
        '
        'tabDatabase
        '
        Me.tabDatabase.Controls.Add(Me.lblSQLConnectionString)
        Me.tabDatabase.Controls.Add(Me.txtSQLConnectionString)
        Me.tabDatabase.Controls.Add(Me.btnSQLTest)
        Me.tabDatabase.Location = New System.Drawing.Point(4, 5)
        Me.tabDatabase.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tabDatabase.Name = "tabDatabase"
        Me.tabDatabase.Size = New System.Drawing.Size(755, 444)
        Me.tabDatabase.TabIndex = 5
        Me.tabDatabase.Text = "Database"
        Me.tabDatabase.UseVisualStyleBackColor = True
        '
        'lblSQLConnectionString
        '
        Me.lblSQLConnectionString.AutoSize = True
        Me.lblSQLConnectionString.Location = New System.Drawing.Point(16, 34)
        Me.lblSQLConnectionString.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSQLConnectionString.Name = "lblSQLConnectionString"
        Me.lblSQLConnectionString.Size = New System.Drawing.Size(237, 16)
        Me.lblSQLConnectionString.TabIndex = 0
        Me.lblSQLConnectionString.Text = "SQL (SQL Server) Connection String:"
        '
        'txtSQLConnectionString
        '
        Me.txtSQLConnectionString.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSQLConnectionString.Location = New System.Drawing.Point(20, 58)
        Me.txtSQLConnectionString.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtSQLConnectionString.Name = "txtSQLConnectionString"
        Me.txtSQLConnectionString.Size = New System.Drawing.Size(687, 22)
        Me.txtSQLConnectionString.TabIndex = 0
        '
        'btnSQLTest
        '
        Me.btnSQLTest.Location = New System.Drawing.Point(20, 90)
        Me.btnSQLTest.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnSQLTest.Name = "btnSQLTest"
        Me.btnSQLTest.Size = New System.Drawing.Size(197, 28)
        Me.btnSQLTest.TabIndex = 1
        Me.btnSQLTest.Text = "Test SQL Connection"
        Me.btnSQLTest.UseVisualStyleBackColor = True
        '
        'tabEmailNotification
        '
        Me.tabEmailNotification.Controls.Add(Me.chkEnableEmailNotifications)
        Me.tabEmailNotification.Controls.Add(Me.lblSMTPServerName)
        Me.tabEmailNotification.Controls.Add(Me.txtSMTPServerName)
        Me.tabEmailNotification.Controls.Add(Me.lblFromAdrs)
        Me.tabEmailNotification.Controls.Add(Me.txtFromAddress)
        Me.tabEmailNotification.Controls.Add(Me.lblToAddress)
        Me.tabEmailNotification.Controls.Add(Me.txtToAddress)
        Me.tabEmailNotification.Controls.Add(Me.lblSubject)
        Me.tabEmailNotification.Controls.Add(Me.txtSubject)
        Me.tabEmailNotification.Controls.Add(Me.btnSendTestEmail)
        Me.tabEmailNotification.Location = New System.Drawing.Point(4, 5)
        Me.tabEmailNotification.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tabEmailNotification.Name = "tabEmailNotification"
        Me.tabEmailNotification.Size = New System.Drawing.Size(755, 444)
        Me.tabEmailNotification.TabIndex = 6
        Me.tabEmailNotification.Text = "Email Notification"
        Me.tabEmailNotification.UseVisualStyleBackColor = True
        '
        'chkEnableEmailNotifications
        '
        Me.chkEnableEmailNotifications.AutoSize = True
        Me.chkEnableEmailNotifications.Location = New System.Drawing.Point(16, 22)
        Me.chkEnableEmailNotifications.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkEnableEmailNotifications.Name = "chkEnableEmailNotifications"
        Me.chkEnableEmailNotifications.Size = New System.Drawing.Size(189, 20)
        Me.chkEnableEmailNotifications.TabIndex = 0
        Me.chkEnableEmailNotifications.Text = "Enable Email Notifications?"
        Me.chkEnableEmailNotifications.UseVisualStyleBackColor = True
        '
        'lblSMTPServerName
        '
        Me.lblSMTPServerName.AutoSize = True
        Me.lblSMTPServerName.Location = New System.Drawing.Point(37, 55)
        Me.lblSMTPServerName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSMTPServerName.Name = "lblSMTPServerName"
        Me.lblSMTPServerName.Size = New System.Drawing.Size(128, 16)
        Me.lblSMTPServerName.TabIndex = 1
        Me.lblSMTPServerName.Text = "SMTP Server Name:"
        '
        'txtSMTPServerName
        '
        Me.txtSMTPServerName.Location = New System.Drawing.Point(41, 78)
        Me.txtSMTPServerName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtSMTPServerName.Name = "txtSMTPServerName"
        Me.txtSMTPServerName.Size = New System.Drawing.Size(420, 22)
        Me.txtSMTPServerName.TabIndex = 2
        '
        'lblFromAdrs
        '
        Me.lblFromAdrs.AutoSize = True
        Me.lblFromAdrs.Location = New System.Drawing.Point(37, 110)
        Me.lblFromAdrs.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFromAdrs.Name = "lblFromAdrs"
        Me.lblFromAdrs.Size = New System.Drawing.Size(95, 16)
        Me.lblFromAdrs.TabIndex = 3
        Me.lblFromAdrs.Text = "From Address:"
        '
        'lblSubject
        '
        Me.lblSubject.AutoSize = True
        Me.lblSubject.Location = New System.Drawing.Point(37, 218)
        Me.lblSubject.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(55, 16)
        Me.lblSubject.TabIndex = 7
        Me.lblSubject.Text = "Subject:"
        '
        'txtSubject
        '
        Me.txtSubject.Location = New System.Drawing.Point(41, 240)
        Me.txtSubject.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(420, 22)
        Me.txtSubject.TabIndex = 8
        '
        'btnSendTestEmail
        '
        Me.btnSendTestEmail.Location = New System.Drawing.Point(41, 283)
        Me.btnSendTestEmail.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnSendTestEmail.Name = "btnSendTestEmail"
        Me.btnSendTestEmail.Size = New System.Drawing.Size(143, 28)
        Me.btnSendTestEmail.TabIndex = 9
        Me.btnSendTestEmail.Text = "Send Test Email"
        Me.btnSendTestEmail.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSendTestEmail.UseVisualStyleBackColor = True
        '
        'lblOptionName
        '
        Me.lblOptionName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblOptionName.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.lblOptionName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOptionName.Location = New System.Drawing.Point(268, 12)
        Me.lblOptionName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lblOptionName.Name = "lblOptionName"
        Me.lblOptionName.Size = New System.Drawing.Size(757, 30)
        Me.lblOptionName.TabIndex = 103
        Me.lblOptionName.Text = "General"
        '
        'txtAnt1RxSensitivity
        '
        Me.txtAnt1RxSensitivity.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnt1RxSensitivity.Location = New System.Drawing.Point(400, 140)
        Me.txtAnt1RxSensitivity.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtAnt1RxSensitivity.Name = "txtAnt1RxSensitivity"
        Me.txtAnt1RxSensitivity.Size = New System.Drawing.Size(75, 34)
        Me.txtAnt1RxSensitivity.TabIndex = 32
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(273, 144)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 29)
        Me.Label6.TabIndex = 34
        Me.Label6.Text = "dBm"
        '
        'lblPowerTitle
        '
        Me.lblPowerTitle.AutoSize = True
        Me.lblPowerTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPowerTitle.Location = New System.Drawing.Point(181, 84)
        Me.lblPowerTitle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPowerTitle.Name = "lblPowerTitle"
        Me.lblPowerTitle.Size = New System.Drawing.Size(88, 29)
        Me.lblPowerTitle.TabIndex = 29
        Me.lblPowerTitle.Text = "Power"
        '
        'tbcPanels
        '
        Me.tbcPanels.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tbcPanels.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tbcPanels.Controls.Add(Me.tabGeneral)
        Me.tbcPanels.Controls.Add(Me.tabRFIDReader)
        Me.tbcPanels.Controls.Add(Me.tabSecurity)
        Me.tbcPanels.Controls.Add(Me.tabDatabase)
        Me.tbcPanels.Controls.Add(Me.tabEmailNotification)
        Me.tbcPanels.ItemSize = New System.Drawing.Size(0, 1)
        Me.tbcPanels.Location = New System.Drawing.Point(263, 49)
        Me.tbcPanels.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tbcPanels.Name = "tbcPanels"
        Me.tbcPanels.SelectedIndex = 0
        Me.tbcPanels.Size = New System.Drawing.Size(763, 453)
        Me.tbcPanels.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tbcPanels.TabIndex = 106
        Me.tbcPanels.TabStop = False
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.txtAssemblySuffixes)
        Me.tabGeneral.Controls.Add(Me.lblAssemblySuffixes)
        Me.tabGeneral.Controls.Add(Me.lblStationName)
        Me.tabGeneral.Controls.Add(Me.txtStationName)
        Me.tabGeneral.Controls.Add(Me.lblHostIPAdrs)
        Me.tabGeneral.Controls.Add(Me.txtCoreEndpointName)
        Me.tabGeneral.Location = New System.Drawing.Point(4, 5)
        Me.tabGeneral.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tabGeneral.Size = New System.Drawing.Size(755, 444)
        Me.tabGeneral.TabIndex = 2
        Me.tabGeneral.Text = "General"
        Me.tabGeneral.UseVisualStyleBackColor = True
        '
        'lblStationName
        '
        Me.lblStationName.AutoSize = True
        Me.lblStationName.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStationName.Location = New System.Drawing.Point(148, 105)
        Me.lblStationName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStationName.Name = "lblStationName"
        Me.lblStationName.Size = New System.Drawing.Size(164, 29)
        Me.lblStationName.TabIndex = 57
        Me.lblStationName.Text = "Station Name:"
        '
        'txtStationName
        '
        Me.txtStationName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStationName.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStationName.Location = New System.Drawing.Point(332, 102)
        Me.txtStationName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtStationName.MaxLength = 20
        Me.txtStationName.Name = "txtStationName"
        Me.txtStationName.Size = New System.Drawing.Size(343, 34)
        Me.txtStationName.TabIndex = 58
        '
        'lblHostIPAdrs
        '
        Me.lblHostIPAdrs.AutoSize = True
        Me.lblHostIPAdrs.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHostIPAdrs.Location = New System.Drawing.Point(67, 39)
        Me.lblHostIPAdrs.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblHostIPAdrs.Name = "lblHostIPAdrs"
        Me.lblHostIPAdrs.Size = New System.Drawing.Size(245, 29)
        Me.lblHostIPAdrs.TabIndex = 55
        Me.lblHostIPAdrs.Text = "Host & Port (hostname:8080):"
        '
        'txtCoreEndpointName
        '
        Me.txtCoreEndpointName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCoreEndpointName.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoreEndpointName.Location = New System.Drawing.Point(332, 36)
        Me.txtCoreEndpointName.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtCoreEndpointName.Name = "txtCoreEndpointName"
        Me.txtCoreEndpointName.Size = New System.Drawing.Size(343, 34)
        Me.txtCoreEndpointName.TabIndex = 56
        '
        'tabRFIDReader
        '
        Me.tabRFIDReader.Controls.Add(Me.cbEnableAnt4)
        Me.tabRFIDReader.Controls.Add(Me.cbEnableAnt3)
        Me.tabRFIDReader.Controls.Add(Me.cbEnableAnt2)
        Me.tabRFIDReader.Controls.Add(Me.cbEnableAnt1)
        Me.tabRFIDReader.Controls.Add(Me.txtUserId4)
        Me.tabRFIDReader.Controls.Add(Me.txtUserId3)
        Me.tabRFIDReader.Controls.Add(Me.txtUserId2)
        Me.tabRFIDReader.Controls.Add(Me.lblUserId)
        Me.tabRFIDReader.Controls.Add(Me.txtUserId1)
        Me.tabRFIDReader.Controls.Add(Me.txtReaderIP)
        Me.tabRFIDReader.Controls.Add(Me.lblIPAddress)
        Me.tabRFIDReader.Controls.Add(Me.txtAnt4RxSensitivity)
        Me.tabRFIDReader.Controls.Add(Me.Label16)
        Me.tabRFIDReader.Controls.Add(Me.lblAntenna4)
        Me.tabRFIDReader.Controls.Add(Me.txtAnt4RFIDPower)
        Me.tabRFIDReader.Controls.Add(Me.lblAnt4RG900PowerUoM)
        Me.tabRFIDReader.Controls.Add(Me.txtAnt3RxSensitivity)
        Me.tabRFIDReader.Controls.Add(Me.Label12)
        Me.tabRFIDReader.Controls.Add(Me.lblAntenna3)
        Me.tabRFIDReader.Controls.Add(Me.txtAnt3RFIDPower)
        Me.tabRFIDReader.Controls.Add(Me.lblAnt3RG900PowerUoM)
        Me.tabRFIDReader.Controls.Add(Me.lblAntenna2)
        Me.tabRFIDReader.Controls.Add(Me.txtAnt2RxSensitivity)
        Me.tabRFIDReader.Controls.Add(Me.Label8)
        Me.tabRFIDReader.Controls.Add(Me.lblSensitivityTitle)
        Me.tabRFIDReader.Controls.Add(Me.txtAnt2RFIDPower)
        Me.tabRFIDReader.Controls.Add(Me.lblAnt2RG900PowerUoM)
        Me.tabRFIDReader.Controls.Add(Me.lblAntenna1)
        Me.tabRFIDReader.Controls.Add(Me.txtAnt1RxSensitivity)
        Me.tabRFIDReader.Controls.Add(Me.Label6)
        Me.tabRFIDReader.Controls.Add(Me.lblPowerTitle)
        Me.tabRFIDReader.Controls.Add(Me.txtAnt1RFIDPower)
        Me.tabRFIDReader.Controls.Add(Me.lblAnt1RG900PowerUoM)
        Me.tabRFIDReader.Location = New System.Drawing.Point(4, 5)
        Me.tabRFIDReader.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tabRFIDReader.Name = "tabRFIDReader"
        Me.tabRFIDReader.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.tabRFIDReader.Size = New System.Drawing.Size(755, 444)
        Me.tabRFIDReader.TabIndex = 4
        Me.tabRFIDReader.Text = "RFID Reader"
        Me.tabRFIDReader.UseVisualStyleBackColor = True
        '
        'txtAnt1RFIDPower
        '
        Me.txtAnt1RFIDPower.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnt1RFIDPower.Location = New System.Drawing.Point(187, 140)
        Me.txtAnt1RFIDPower.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.txtAnt1RFIDPower.Name = "txtAnt1RFIDPower"
        Me.txtAnt1RFIDPower.Size = New System.Drawing.Size(75, 34)
        Me.txtAnt1RFIDPower.TabIndex = 30
        '
        'lblAnt1RG900PowerUoM
        '
        Me.lblAnt1RG900PowerUoM.AutoSize = True
        Me.lblAnt1RG900PowerUoM.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnt1RG900PowerUoM.Location = New System.Drawing.Point(484, 144)
        Me.lblAnt1RG900PowerUoM.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAnt1RG900PowerUoM.Name = "lblAnt1RG900PowerUoM"
        Me.lblAnt1RG900PowerUoM.Size = New System.Drawing.Size(63, 29)
        Me.lblAnt1RG900PowerUoM.TabIndex = 31
        Me.lblAnt1RG900PowerUoM.Text = "dBm"
        '
        'txtAssemblySuffixes
        '
        Me.txtAssemblySuffixes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAssemblySuffixes.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAssemblySuffixes.Location = New System.Drawing.Point(332, 173)
        Me.txtAssemblySuffixes.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAssemblySuffixes.MaxLength = 20
        Me.txtAssemblySuffixes.Name = "txtAssemblySuffixes"
        Me.txtAssemblySuffixes.Size = New System.Drawing.Size(343, 34)
        Me.txtAssemblySuffixes.TabIndex = 117
        '
        'lblAssemblySuffixes
        '
        Me.lblAssemblySuffixes.AutoSize = True
        Me.lblAssemblySuffixes.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAssemblySuffixes.Location = New System.Drawing.Point(99, 176)
        Me.lblAssemblySuffixes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAssemblySuffixes.Name = "lblAssemblySuffixes"
        Me.lblAssemblySuffixes.Size = New System.Drawing.Size(213, 29)
        Me.lblAssemblySuffixes.TabIndex = 116
        Me.lblAssemblySuffixes.Text = "Assembly Suffixes:"
        '
        'FrmOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1035, 593)
        Me.Controls.Add(Me.cbEnableVerboseLogging)
        Me.Controls.Add(Me.lblSeparator)
        Me.Controls.Add(Me.tlpMenu)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblOptionName)
        Me.Controls.Add(Me.tbcPanels)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmOptions"
        Me.Text = "Options"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tabSecurity.ResumeLayout(False)
        Me.tlpMenu.ResumeLayout(False)
        Me.tabDatabase.ResumeLayout(False)
        Me.tabDatabase.PerformLayout()
        Me.tabEmailNotification.ResumeLayout(False)
        Me.tabEmailNotification.PerformLayout()
        Me.tbcPanels.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        Me.tabRFIDReader.ResumeLayout(False)
        Me.tabRFIDReader.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents txtAnt2RxSensitivity As TextBox
    Friend WithEvents btnSecurity As Button
    Friend WithEvents btnGeneral As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents txtPassword2New2 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents btnSetNewPassword2 As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents lblSensitivityTitle As Label
    Friend WithEvents txtAnt2RFIDPower As TextBox
    Friend WithEvents lblAnt2RG900PowerUoM As Label
    Friend WithEvents txtPassword2Current As TextBox
    Friend WithEvents txtPassword2New1 As TextBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents lblCurrentPassword As Label
    Friend WithEvents btnSetNewPassword As Button
    Friend WithEvents txtNewPassword2 As TextBox
    Friend WithEvents lblNewPassword2 As Label
    Friend WithEvents txtNewPassword1 As TextBox
    Friend WithEvents lblNewPassword1 As Label
    Friend WithEvents txtCurrentPassword As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents tabSecurity As TabPage
    Friend WithEvents cbEnableVerboseLogging As CheckBox
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents lblSeparator As Label
    Friend WithEvents cbEnableAnt4 As CheckBox
    Friend WithEvents cbEnableAnt3 As CheckBox
    Friend WithEvents cbEnableAnt2 As CheckBox
    Friend WithEvents cbEnableAnt1 As CheckBox
    Friend WithEvents txtUserId4 As TextBox
    Friend WithEvents txtUserId3 As TextBox
    Friend WithEvents txtUserId2 As TextBox
    Friend WithEvents lblUserId As Label
    Friend WithEvents txtUserId1 As TextBox
    Friend WithEvents txtReaderIP As TextBox
    Friend WithEvents lblIPAddress As Label
    Friend WithEvents txtAnt4RxSensitivity As TextBox
    Friend WithEvents lblAntenna4 As Label
    Friend WithEvents txtAnt4RFIDPower As TextBox
    Friend WithEvents lblAnt4RG900PowerUoM As Label
    Friend WithEvents txtAnt3RxSensitivity As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents lblAntenna3 As Label
    Friend WithEvents txtAnt3RFIDPower As TextBox
    Friend WithEvents tlpMenu As TableLayoutPanel
    Friend WithEvents lblAnt3RG900PowerUoM As Label
    Friend WithEvents btnOK As Button
    Friend WithEvents btnCancel As Button
    Friend WithEvents lblVersion As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents lblAntenna2 As Label
    Friend WithEvents lblAntenna1 As Label
    Friend WithEvents txtFromAddress As TextBox
    Friend WithEvents lblToAddress As Label
    Friend WithEvents txtToAddress As TextBox
    Friend WithEvents tabDatabase As TabPage
    Friend WithEvents lblSQLConnectionString As Label
    Friend WithEvents txtSQLConnectionString As TextBox
    Friend WithEvents btnSQLTest As Button
    Friend WithEvents tabEmailNotification As TabPage
    Friend WithEvents chkEnableEmailNotifications As CheckBox
    Friend WithEvents lblSMTPServerName As Label
    Friend WithEvents txtSMTPServerName As TextBox
    Friend WithEvents lblFromAdrs As Label
    Friend WithEvents lblSubject As Label
    Friend WithEvents txtSubject As TextBox
    Friend WithEvents btnSendTestEmail As Button
    Friend WithEvents lblOptionName As Label
    Friend WithEvents txtAnt1RxSensitivity As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents lblPowerTitle As Label
    Friend WithEvents tbcPanels As TabControl
    Friend WithEvents tabGeneral As TabPage
    Friend WithEvents lblStationName As Label
    Friend WithEvents txtStationName As TextBox
    Friend WithEvents lblHostIPAdrs As Label
    Friend WithEvents txtCoreEndpointName As TextBox
    Friend WithEvents tabRFIDReader As TabPage
    Friend WithEvents txtAnt1RFIDPower As TextBox
    Friend WithEvents lblAnt1RG900PowerUoM As Label
    Friend WithEvents txtAssemblySuffixes As TextBox
    Friend WithEvents lblAssemblySuffixes As Label
End Class
