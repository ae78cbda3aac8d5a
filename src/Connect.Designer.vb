Partial Class Connect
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

    Friend WithEvents imlAll As System.Windows.Forms.ImageList
    Friend WithEvents lblConnections As System.Windows.Forms.Label
    Friend WithEvents lstConnections As System.Windows.Forms.ListBox
    Friend WithEvents lblConnection As System.Windows.Forms.Label
    Friend WithEvents txtConnection As System.Windows.Forms.TextBox
    Friend WithEvents txtFTP As System.Windows.Forms.TextBox
    Friend WithEvents lblFTP As System.Windows.Forms.Label
    Friend WithEvents txtPort As System.Windows.Forms.TextBox
    Friend WithEvents lblPort As System.Windows.Forms.Label
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents lblUser As System.Windows.Forms.Label
    Friend WithEvents txtPwd As System.Windows.Forms.TextBox
    Friend WithEvents lblPwd As System.Windows.Forms.Label
    Friend WithEvents btnConnect As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents grpTransfer As System.Windows.Forms.GroupBox
    Friend WithEvents optASCII As System.Windows.Forms.RadioButton
    Friend WithEvents optBinary As System.Windows.Forms.RadioButton
    Friend WithEvents chkDefault As System.Windows.Forms.CheckBox
    Friend WithEvents grpConnection As System.Windows.Forms.GroupBox
    Friend WithEvents optPassive As System.Windows.Forms.RadioButton
    Friend WithEvents optActive As System.Windows.Forms.RadioButton
    Friend WithEvents lblQuickFTP As System.Windows.Forms.Label
    Friend WithEvents grpQuick As System.Windows.Forms.GroupBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnQuickConnect As System.Windows.Forms.Button
    Friend WithEvents txtQuickPwd As System.Windows.Forms.TextBox
    Friend WithEvents txtQuickFTP As System.Windows.Forms.TextBox
    Friend WithEvents lblQuickPwd As System.Windows.Forms.Label
    Friend WithEvents txtQuickUser As System.Windows.Forms.TextBox
    Friend WithEvents lblQuickUser As System.Windows.Forms.Label
    Friend WithEvents lblQuickPort As System.Windows.Forms.Label
    Friend WithEvents txtQuickPort As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.imlAll = New System.Windows.Forms.ImageList(Me.components)
        Me.lblConnections = New System.Windows.Forms.Label
        Me.lstConnections = New System.Windows.Forms.ListBox
        Me.lblConnection = New System.Windows.Forms.Label
        Me.txtConnection = New System.Windows.Forms.TextBox
        Me.lblFTP = New System.Windows.Forms.Label
        Me.txtFTP = New System.Windows.Forms.TextBox
        Me.lblPort = New System.Windows.Forms.Label
        Me.txtPort = New System.Windows.Forms.TextBox
        Me.lblUser = New System.Windows.Forms.Label
        Me.txtUser = New System.Windows.Forms.TextBox
        Me.lblPwd = New System.Windows.Forms.Label
        Me.txtPwd = New System.Windows.Forms.TextBox
        Me.chkDefault = New System.Windows.Forms.CheckBox
        Me.grpTransfer = New System.Windows.Forms.GroupBox
        Me.optBinary = New System.Windows.Forms.RadioButton
        Me.optASCII = New System.Windows.Forms.RadioButton
        Me.grpConnection = New System.Windows.Forms.GroupBox
        Me.optActive = New System.Windows.Forms.RadioButton
        Me.optPassive = New System.Windows.Forms.RadioButton
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnEdit = New System.Windows.Forms.Button
        Me.btnDelete = New System.Windows.Forms.Button
        Me.btnConnect = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.grpQuick = New System.Windows.Forms.GroupBox
        Me.lblQuickFTP = New System.Windows.Forms.Label
        Me.txtQuickFTP = New System.Windows.Forms.TextBox
        Me.lblQuickPort = New System.Windows.Forms.Label
        Me.txtQuickPort = New System.Windows.Forms.TextBox
        Me.lblQuickUser = New System.Windows.Forms.Label
        Me.txtQuickUser = New System.Windows.Forms.TextBox
        Me.lblQuickPwd = New System.Windows.Forms.Label
        Me.txtQuickPwd = New System.Windows.Forms.TextBox
        Me.btnQuickConnect = New System.Windows.Forms.Button
        Me.grpTransfer.SuspendLayout()
        Me.grpConnection.SuspendLayout()
        Me.grpQuick.SuspendLayout()
        Me.SuspendLayout()
        '
        'imlAll
        '
        'Ten blank placeholder images, so that btnConnect's ImageIndex can be 0 or 9.
        Me.imlAll.Images.AddStrip(New System.Drawing.Bitmap(160, 16))
        '
        'lblConnections
        '
        Me.lblConnections.AutoSize = True
        Me.lblConnections.Location = New System.Drawing.Point(8, 8)
        Me.lblConnections.Name = "lblConnections"
        Me.lblConnections.Text = "Connections:"
        '
        'lstConnections
        '
        Me.lstConnections.Location = New System.Drawing.Point(8, 26)
        Me.lstConnections.Name = "lstConnections"
        Me.lstConnections.Size = New System.Drawing.Size(180, 224)
        '
        'lblConnection
        '
        Me.lblConnection.AutoSize = True
        Me.lblConnection.Location = New System.Drawing.Point(200, 12)
        Me.lblConnection.Name = "lblConnection"
        Me.lblConnection.Text = "Name:"
        '
        'txtConnection
        '
        Me.txtConnection.Location = New System.Drawing.Point(290, 8)
        Me.txtConnection.Name = "txtConnection"
        Me.txtConnection.ReadOnly = True
        Me.txtConnection.Size = New System.Drawing.Size(220, 20)
        '
        'lblFTP
        '
        Me.lblFTP.AutoSize = True
        Me.lblFTP.Location = New System.Drawing.Point(200, 40)
        Me.lblFTP.Name = "lblFTP"
        Me.lblFTP.Text = "FTP server:"
        '
        'txtFTP
        '
        Me.txtFTP.Location = New System.Drawing.Point(290, 36)
        Me.txtFTP.Name = "txtFTP"
        Me.txtFTP.ReadOnly = True
        Me.txtFTP.Size = New System.Drawing.Size(220, 20)
        '
        'lblPort
        '
        Me.lblPort.AutoSize = True
        Me.lblPort.Location = New System.Drawing.Point(200, 68)
        Me.lblPort.Name = "lblPort"
        Me.lblPort.Text = "Port:"
        '
        'txtPort
        '
        Me.txtPort.Location = New System.Drawing.Point(290, 64)
        Me.txtPort.Name = "txtPort"
        Me.txtPort.ReadOnly = True
        Me.txtPort.Size = New System.Drawing.Size(60, 20)
        '
        'lblUser
        '
        Me.lblUser.AutoSize = True
        Me.lblUser.Location = New System.Drawing.Point(200, 96)
        Me.lblUser.Name = "lblUser"
        Me.lblUser.Text = "User:"
        '
        'txtUser
        '
        Me.txtUser.Location = New System.Drawing.Point(290, 92)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.ReadOnly = True
        Me.txtUser.Size = New System.Drawing.Size(220, 20)
        '
        'lblPwd
        '
        Me.lblPwd.AutoSize = True
        Me.lblPwd.Location = New System.Drawing.Point(200, 124)
        Me.lblPwd.Name = "lblPwd"
        Me.lblPwd.Text = "Password:"
        '
        'txtPwd
        '
        Me.txtPwd.Location = New System.Drawing.Point(290, 120)
        Me.txtPwd.Name = "txtPwd"
        Me.txtPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPwd.ReadOnly = True
        Me.txtPwd.Size = New System.Drawing.Size(220, 20)
        '
        'chkDefault
        '
        Me.chkDefault.Enabled = False
        Me.chkDefault.Location = New System.Drawing.Point(290, 148)
        Me.chkDefault.Name = "chkDefault"
        Me.chkDefault.Size = New System.Drawing.Size(180, 22)
        Me.chkDefault.Text = "Default connection"
        '
        'grpTransfer
        '
        Me.grpTransfer.Controls.Add(Me.optBinary)
        Me.grpTransfer.Controls.Add(Me.optASCII)
        Me.grpTransfer.Location = New System.Drawing.Point(200, 176)
        Me.grpTransfer.Name = "grpTransfer"
        Me.grpTransfer.Size = New System.Drawing.Size(150, 74)
        Me.grpTransfer.Text = "Transfer"
        '
        'optBinary
        '
        Me.optBinary.Checked = True
        Me.optBinary.Location = New System.Drawing.Point(10, 20)
        Me.optBinary.Name = "optBinary"
        Me.optBinary.Size = New System.Drawing.Size(110, 22)
        Me.optBinary.Text = "Binary"
        '
        'optASCII
        '
        Me.optASCII.Location = New System.Drawing.Point(10, 44)
        Me.optASCII.Name = "optASCII"
        Me.optASCII.Size = New System.Drawing.Size(110, 22)
        Me.optASCII.Text = "ASCII"
        '
        'grpConnection
        '
        Me.grpConnection.Controls.Add(Me.optActive)
        Me.grpConnection.Controls.Add(Me.optPassive)
        Me.grpConnection.Location = New System.Drawing.Point(360, 176)
        Me.grpConnection.Name = "grpConnection"
        Me.grpConnection.Size = New System.Drawing.Size(150, 74)
        Me.grpConnection.Text = "Connection"
        '
        'optActive
        '
        Me.optActive.Location = New System.Drawing.Point(10, 20)
        Me.optActive.Name = "optActive"
        Me.optActive.Size = New System.Drawing.Size(110, 22)
        Me.optActive.Text = "Active"
        '
        'optPassive
        '
        Me.optPassive.Checked = True
        Me.optPassive.Location = New System.Drawing.Point(10, 44)
        Me.optPassive.Name = "optPassive"
        Me.optPassive.Size = New System.Drawing.Size(110, 22)
        Me.optPassive.Text = "Passive"
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(8, 260)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(92, 26)
        Me.btnAdd.Text = "&Add"
        '
        'btnEdit
        '
        Me.btnEdit.Location = New System.Drawing.Point(108, 260)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(92, 26)
        Me.btnEdit.Text = "&Edit"
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(208, 260)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(92, 26)
        Me.btnDelete.Text = "&Delete"
        '
        'btnConnect
        '
        Me.btnConnect.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnConnect.ImageIndex = 0
        Me.btnConnect.ImageList = Me.imlAll
        Me.btnConnect.Location = New System.Drawing.Point(316, 260)
        Me.btnConnect.Name = "btnConnect"
        Me.btnConnect.Size = New System.Drawing.Size(96, 26)
        Me.btnConnect.Text = "Co&nnect"
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(418, 260)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(92, 26)
        Me.btnExit.Text = "E&xit"
        '
        'grpQuick
        '
        Me.grpQuick.Controls.Add(Me.lblQuickFTP)
        Me.grpQuick.Controls.Add(Me.txtQuickFTP)
        Me.grpQuick.Controls.Add(Me.lblQuickPort)
        Me.grpQuick.Controls.Add(Me.txtQuickPort)
        Me.grpQuick.Controls.Add(Me.lblQuickUser)
        Me.grpQuick.Controls.Add(Me.txtQuickUser)
        Me.grpQuick.Controls.Add(Me.lblQuickPwd)
        Me.grpQuick.Controls.Add(Me.txtQuickPwd)
        Me.grpQuick.Controls.Add(Me.btnQuickConnect)
        Me.grpQuick.Location = New System.Drawing.Point(8, 296)
        Me.grpQuick.Name = "grpQuick"
        Me.grpQuick.Size = New System.Drawing.Size(502, 84)
        Me.grpQuick.Text = "Quick connect"
        '
        'lblQuickFTP
        '
        Me.lblQuickFTP.AutoSize = True
        Me.lblQuickFTP.Location = New System.Drawing.Point(10, 24)
        Me.lblQuickFTP.Name = "lblQuickFTP"
        Me.lblQuickFTP.Text = "Server:"
        '
        'txtQuickFTP
        '
        Me.txtQuickFTP.Location = New System.Drawing.Point(70, 20)
        Me.txtQuickFTP.Name = "txtQuickFTP"
        Me.txtQuickFTP.Size = New System.Drawing.Size(150, 20)
        '
        'lblQuickPort
        '
        Me.lblQuickPort.AutoSize = True
        Me.lblQuickPort.Location = New System.Drawing.Point(232, 24)
        Me.lblQuickPort.Name = "lblQuickPort"
        Me.lblQuickPort.Text = "Port:"
        '
        'txtQuickPort
        '
        Me.txtQuickPort.Location = New System.Drawing.Point(272, 20)
        Me.txtQuickPort.Name = "txtQuickPort"
        Me.txtQuickPort.Size = New System.Drawing.Size(50, 20)
        Me.txtQuickPort.Text = "21"
        '
        'lblQuickUser
        '
        Me.lblQuickUser.AutoSize = True
        Me.lblQuickUser.Location = New System.Drawing.Point(10, 54)
        Me.lblQuickUser.Name = "lblQuickUser"
        Me.lblQuickUser.Text = "User:"
        '
        'txtQuickUser
        '
        Me.txtQuickUser.Location = New System.Drawing.Point(70, 50)
        Me.txtQuickUser.Name = "txtQuickUser"
        Me.txtQuickUser.Size = New System.Drawing.Size(150, 20)
        '
        'lblQuickPwd
        '
        Me.lblQuickPwd.AutoSize = True
        Me.lblQuickPwd.Location = New System.Drawing.Point(232, 54)
        Me.lblQuickPwd.Name = "lblQuickPwd"
        Me.lblQuickPwd.Text = "Password:"
        '
        'txtQuickPwd
        '
        Me.txtQuickPwd.Location = New System.Drawing.Point(300, 50)
        Me.txtQuickPwd.Name = "txtQuickPwd"
        Me.txtQuickPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtQuickPwd.Size = New System.Drawing.Size(90, 20)
        '
        'btnQuickConnect
        '
        Me.btnQuickConnect.Location = New System.Drawing.Point(400, 34)
        Me.btnQuickConnect.Name = "btnQuickConnect"
        Me.btnQuickConnect.Size = New System.Drawing.Size(92, 26)
        Me.btnQuickConnect.Text = "&Quick Connect"
        '
        'Connect
        '
        Me.ClientSize = New System.Drawing.Size(520, 390)
        Me.Controls.Add(Me.lblConnections)
        Me.Controls.Add(Me.lstConnections)
        Me.Controls.Add(Me.lblConnection)
        Me.Controls.Add(Me.txtConnection)
        Me.Controls.Add(Me.lblFTP)
        Me.Controls.Add(Me.txtFTP)
        Me.Controls.Add(Me.lblPort)
        Me.Controls.Add(Me.txtPort)
        Me.Controls.Add(Me.lblUser)
        Me.Controls.Add(Me.txtUser)
        Me.Controls.Add(Me.lblPwd)
        Me.Controls.Add(Me.txtPwd)
        Me.Controls.Add(Me.chkDefault)
        Me.Controls.Add(Me.grpTransfer)
        Me.Controls.Add(Me.grpConnection)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnConnect)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.grpQuick)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Connect"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "TransData v1.00 (alpha)"
        Me.grpTransfer.ResumeLayout(False)
        Me.grpConnection.ResumeLayout(False)
        Me.grpQuick.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
