Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents mnuMain As System.Windows.Forms.MainMenu
    Friend WithEvents mnuFile As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileSetup As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuFileExit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpAbout As System.Windows.Forms.MenuItem
    Friend WithEvents tc As System.Windows.Forms.TabControl
    Friend WithEvents tpHcpcs As System.Windows.Forms.TabPage
    Friend WithEvents tpSetup As System.Windows.Forms.TabPage
    Friend WithEvents tpICD9 As System.Windows.Forms.TabPage
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtLong As System.Windows.Forms.TextBox
    Friend WithEvents txtShort As System.Windows.Forms.TextBox
    Friend WithEvents txtCode As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtProxyServer As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdHideShow As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtIcd9Desc As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoProcedure As System.Windows.Forms.RadioButton
    Friend WithEvents txtIcd9 As System.Windows.Forms.TextBox
    Friend WithEvents cmdGetIcd9 As System.Windows.Forms.Button
    Friend WithEvents rdoDiagnostic As System.Windows.Forms.RadioButton
    Friend WithEvents cmdGetHcpcs As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.mnuMain = New System.Windows.Forms.MainMenu
        Me.mnuFile = New System.Windows.Forms.MenuItem
        Me.mnuFileSetup = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.mnuFileExit = New System.Windows.Forms.MenuItem
        Me.mnuHelp = New System.Windows.Forms.MenuItem
        Me.mnuHelpAbout = New System.Windows.Forms.MenuItem
        Me.tc = New System.Windows.Forms.TabControl
        Me.tpHcpcs = New System.Windows.Forms.TabPage
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtLong = New System.Windows.Forms.TextBox
        Me.txtShort = New System.Windows.Forms.TextBox
        Me.txtCode = New System.Windows.Forms.TextBox
        Me.cmdGetHcpcs = New System.Windows.Forms.Button
        Me.tpICD9 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.rdoProcedure = New System.Windows.Forms.RadioButton
        Me.rdoDiagnostic = New System.Windows.Forms.RadioButton
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtIcd9Desc = New System.Windows.Forms.TextBox
        Me.txtIcd9 = New System.Windows.Forms.TextBox
        Me.cmdGetIcd9 = New System.Windows.Forms.Button
        Me.tpSetup = New System.Windows.Forms.TabPage
        Me.cmdSave = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cmdHideShow = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtUser = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtProxyServer = New System.Windows.Forms.TextBox
        Me.tc.SuspendLayout()
        Me.tpHcpcs.SuspendLayout()
        Me.tpICD9.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.tpSetup.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'mnuMain
        '
        Me.mnuMain.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuHelp})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFileSetup, Me.MenuItem3, Me.mnuFileExit})
        Me.mnuFile.Text = "&File"
        '
        'mnuFileSetup
        '
        Me.mnuFileSetup.Index = 0
        Me.mnuFileSetup.Text = "&Setup"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 1
        Me.MenuItem3.Text = "-"
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Index = 2
        Me.mnuFileExit.Text = "&Exit"
        '
        'mnuHelp
        '
        Me.mnuHelp.Index = 1
        Me.mnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHelpAbout})
        Me.mnuHelp.Text = "&Help"
        '
        'mnuHelpAbout
        '
        Me.mnuHelpAbout.Index = 0
        Me.mnuHelpAbout.Text = "&About"
        '
        'tc
        '
        Me.tc.Controls.Add(Me.tpHcpcs)
        Me.tc.Controls.Add(Me.tpICD9)
        Me.tc.Controls.Add(Me.tpSetup)
        Me.tc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tc.Location = New System.Drawing.Point(0, 0)
        Me.tc.Name = "tc"
        Me.tc.SelectedIndex = 0
        Me.tc.Size = New System.Drawing.Size(504, 393)
        Me.tc.TabIndex = 0
        '
        'tpHcpcs
        '
        Me.tpHcpcs.Controls.Add(Me.Label3)
        Me.tpHcpcs.Controls.Add(Me.Label2)
        Me.tpHcpcs.Controls.Add(Me.Label1)
        Me.tpHcpcs.Controls.Add(Me.txtLong)
        Me.tpHcpcs.Controls.Add(Me.txtShort)
        Me.tpHcpcs.Controls.Add(Me.txtCode)
        Me.tpHcpcs.Controls.Add(Me.cmdGetHcpcs)
        Me.tpHcpcs.Location = New System.Drawing.Point(4, 22)
        Me.tpHcpcs.Name = "tpHcpcs"
        Me.tpHcpcs.Size = New System.Drawing.Size(392, 311)
        Me.tpHcpcs.TabIndex = 0
        Me.tpHcpcs.Text = "HCPCS"
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(24, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 16)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "HCPCS"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(24, 160)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(216, 22)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Long Description:"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(24, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(144, 22)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Short Description:"
        '
        'txtLong
        '
        Me.txtLong.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLong.Location = New System.Drawing.Point(24, 184)
        Me.txtLong.Multiline = True
        Me.txtLong.Name = "txtLong"
        Me.txtLong.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLong.Size = New System.Drawing.Size(344, 112)
        Me.txtLong.TabIndex = 10
        Me.txtLong.TabStop = False
        Me.txtLong.Text = ""
        '
        'txtShort
        '
        Me.txtShort.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtShort.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShort.Location = New System.Drawing.Point(24, 88)
        Me.txtShort.Multiline = True
        Me.txtShort.Name = "txtShort"
        Me.txtShort.Size = New System.Drawing.Size(344, 56)
        Me.txtShort.TabIndex = 9
        Me.txtShort.TabStop = False
        Me.txtShort.Text = ""
        '
        'txtCode
        '
        Me.txtCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCode.Location = New System.Drawing.Point(88, 32)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(80, 22)
        Me.txtCode.TabIndex = 0
        Me.txtCode.Text = ""
        '
        'cmdGetHcpcs
        '
        Me.cmdGetHcpcs.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmdGetHcpcs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGetHcpcs.ForeColor = System.Drawing.Color.Black
        Me.cmdGetHcpcs.Location = New System.Drawing.Point(184, 32)
        Me.cmdGetHcpcs.Name = "cmdGetHcpcs"
        Me.cmdGetHcpcs.Size = New System.Drawing.Size(184, 32)
        Me.cmdGetHcpcs.TabIndex = 1
        Me.cmdGetHcpcs.Text = "Get Description"
        '
        'tpICD9
        '
        Me.tpICD9.Controls.Add(Me.GroupBox3)
        Me.tpICD9.Controls.Add(Me.Label8)
        Me.tpICD9.Controls.Add(Me.Label9)
        Me.tpICD9.Controls.Add(Me.txtIcd9Desc)
        Me.tpICD9.Controls.Add(Me.txtIcd9)
        Me.tpICD9.Controls.Add(Me.cmdGetIcd9)
        Me.tpICD9.Location = New System.Drawing.Point(4, 22)
        Me.tpICD9.Name = "tpICD9"
        Me.tpICD9.Size = New System.Drawing.Size(488, 367)
        Me.tpICD9.TabIndex = 2
        Me.tpICD9.Text = "ICD-9"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rdoProcedure)
        Me.GroupBox3.Controls.Add(Me.rdoDiagnostic)
        Me.GroupBox3.Location = New System.Drawing.Point(24, 72)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(128, 80)
        Me.GroupBox3.TabIndex = 19
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = " ICD-9 type "
        '
        'rdoProcedure
        '
        Me.rdoProcedure.Location = New System.Drawing.Point(8, 56)
        Me.rdoProcedure.Name = "rdoProcedure"
        Me.rdoProcedure.Size = New System.Drawing.Size(88, 16)
        Me.rdoProcedure.TabIndex = 1
        Me.rdoProcedure.Text = "Procedure"
        '
        'rdoDiagnostic
        '
        Me.rdoDiagnostic.Location = New System.Drawing.Point(8, 24)
        Me.rdoDiagnostic.Name = "rdoDiagnostic"
        Me.rdoDiagnostic.Size = New System.Drawing.Size(88, 16)
        Me.rdoDiagnostic.TabIndex = 0
        Me.rdoDiagnostic.Text = "Diagnostic"
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(24, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 16)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "ICD-9"
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(24, 184)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(216, 22)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Description:"
        '
        'txtIcd9Desc
        '
        Me.txtIcd9Desc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtIcd9Desc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIcd9Desc.Location = New System.Drawing.Point(24, 216)
        Me.txtIcd9Desc.Multiline = True
        Me.txtIcd9Desc.Name = "txtIcd9Desc"
        Me.txtIcd9Desc.Size = New System.Drawing.Size(440, 128)
        Me.txtIcd9Desc.TabIndex = 16
        Me.txtIcd9Desc.TabStop = False
        Me.txtIcd9Desc.Text = ""
        '
        'txtIcd9
        '
        Me.txtIcd9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIcd9.Location = New System.Drawing.Point(88, 32)
        Me.txtIcd9.Name = "txtIcd9"
        Me.txtIcd9.Size = New System.Drawing.Size(80, 22)
        Me.txtIcd9.TabIndex = 0
        Me.txtIcd9.Text = ""
        '
        'cmdGetIcd9
        '
        Me.cmdGetIcd9.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmdGetIcd9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGetIcd9.ForeColor = System.Drawing.Color.Black
        Me.cmdGetIcd9.Location = New System.Drawing.Point(184, 32)
        Me.cmdGetIcd9.Name = "cmdGetIcd9"
        Me.cmdGetIcd9.Size = New System.Drawing.Size(184, 32)
        Me.cmdGetIcd9.TabIndex = 1
        Me.cmdGetIcd9.Text = "Get Description"
        '
        'tpSetup
        '
        Me.tpSetup.Controls.Add(Me.cmdSave)
        Me.tpSetup.Controls.Add(Me.GroupBox2)
        Me.tpSetup.Controls.Add(Me.GroupBox1)
        Me.tpSetup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tpSetup.Location = New System.Drawing.Point(4, 22)
        Me.tpSetup.Name = "tpSetup"
        Me.tpSetup.Size = New System.Drawing.Size(496, 367)
        Me.tpSetup.TabIndex = 1
        Me.tpSetup.Text = "Setup"
        '
        'cmdSave
        '
        Me.cmdSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSave.Location = New System.Drawing.Point(280, 312)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(184, 40)
        Me.cmdSave.TabIndex = 2
        Me.cmdSave.Text = "&Save"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.cmdHideShow)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtUser)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtPassword)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Location = New System.Drawing.Point(24, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(440, 112)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = " Login "
        '
        'cmdHideShow
        '
        Me.cmdHideShow.Location = New System.Drawing.Point(328, 72)
        Me.cmdHideShow.Name = "cmdHideShow"
        Me.cmdHideShow.Size = New System.Drawing.Size(88, 24)
        Me.cmdHideShow.TabIndex = 2
        Me.cmdHideShow.Text = "Show"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(320, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 24)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "(Email address)"
        '
        'txtUser
        '
        Me.txtUser.Location = New System.Drawing.Point(112, 24)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(200, 22)
        Me.txtUser.TabIndex = 0
        Me.txtUser.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(16, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 24)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "User name:"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(112, 72)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(200, 22)
        Me.txtPassword.TabIndex = 1
        Me.txtPassword.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(16, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(88, 24)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "Password:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtProxyServer)
        Me.GroupBox1.Location = New System.Drawing.Point(24, 160)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(440, 128)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = " Proxy Server Address "
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(24, 64)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(376, 48)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Leave this field blank if you don't use proxy server.  See your network administ" & _
        "rator if you don't know your proxy server setting."
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtProxyServer
        '
        Me.txtProxyServer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProxyServer.Location = New System.Drawing.Point(24, 32)
        Me.txtProxyServer.Name = "txtProxyServer"
        Me.txtProxyServer.Size = New System.Drawing.Size(376, 22)
        Me.txtProxyServer.TabIndex = 0
        Me.txtProxyServer.Text = ""
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(504, 393)
        Me.Controls.Add(Me.tc)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Menu = Me.mnuMain
        Me.Name = "frmMain"
        Me.Text = "HCPCS and ICD-9 Code Lookup Program"
        Me.tc.ResumeLayout(False)
        Me.tpHcpcs.ResumeLayout(False)
        Me.tpICD9.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.tpSetup.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
