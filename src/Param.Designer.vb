Partial Class Param
    Inherits System.Windows.Forms.Form

    'Désactivé le formulaire remplacé pour nettoyer la liste des composants.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents imlNormal As System.Windows.Forms.ImageList
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ofd As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents tabPages As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents CheckBox20 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox28 As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CheckBox29 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown3 As System.Windows.Forms.NumericUpDown
    Friend WithEvents NumericUpDown4 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDown5 As System.Windows.Forms.NumericUpDown
    Friend WithEvents ListView2 As System.Windows.Forms.ListView
    Friend WithEvents NumericUpDown6 As System.Windows.Forms.NumericUpDown
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents CheckBox10 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckedListBox2 As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents CheckedListBox1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents chkExtern As System.Windows.Forms.CheckBox
    Friend WithEvents txtDDP As System.Windows.Forms.TextBox
    Friend WithEvents chkExternal As System.Windows.Forms.CheckBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents chkTimer As System.Windows.Forms.CheckBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents chkXML As System.Windows.Forms.CheckBox
    Friend WithEvents chkFTP As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cboLog As System.Windows.Forms.ComboBox
    Friend WithEvents chkLog As System.Windows.Forms.CheckBox
    Friend WithEvents chkInfo As System.Windows.Forms.CheckBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents spnTrRetries As System.Windows.Forms.NumericUpDown
    Friend WithEvents chkHsk As System.Windows.Forms.CheckBox
    Friend WithEvents chkCRC As System.Windows.Forms.CheckBox
    Friend WithEvents txtExtern As System.Windows.Forms.TextBox
    Friend WithEvents spnConnRetries As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents btnExtern1 As System.Windows.Forms.Button
    Friend WithEvents btnExtern As System.Windows.Forms.Button
    Friend WithEvents txtExtern1 As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.imlNormal = New System.Windows.Forms.ImageList(Me.components)
        Me.ofd = New System.Windows.Forms.OpenFileDialog
        Me.tabPages = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.spnConnRetries = New System.Windows.Forms.NumericUpDown
        Me.Label11 = New System.Windows.Forms.Label
        Me.spnTrRetries = New System.Windows.Forms.NumericUpDown
        Me.chkCRC = New System.Windows.Forms.CheckBox
        Me.chkHsk = New System.Windows.Forms.CheckBox
        Me.chkInfo = New System.Windows.Forms.CheckBox
        Me.chkLog = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboLog = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkFTP = New System.Windows.Forms.CheckBox
        Me.chkXML = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chkTimer = New System.Windows.Forms.CheckBox
        Me.chkExternal = New System.Windows.Forms.CheckBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtDDP = New System.Windows.Forms.TextBox
        Me.chkExtern = New System.Windows.Forms.CheckBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.txtExtern = New System.Windows.Forms.TextBox
        Me.btnExtern = New System.Windows.Forms.Button
        Me.txtExtern1 = New System.Windows.Forms.TextBox
        Me.btnExtern1 = New System.Windows.Forms.Button
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label7 = New System.Windows.Forms.Label
        Me.ListView1 = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.Label9 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Button7 = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.CheckBox10 = New System.Windows.Forms.CheckBox
        Me.CheckBox18 = New System.Windows.Forms.CheckBox
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox
        Me.CheckBox19 = New System.Windows.Forms.CheckBox
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.Label5 = New System.Windows.Forms.Label
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.NumericUpDown4 = New System.Windows.Forms.NumericUpDown
        Me.Button4 = New System.Windows.Forms.Button
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Label8 = New System.Windows.Forms.Label
        Me.ListView2 = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.CheckBox20 = New System.Windows.Forms.CheckBox
        Me.CheckBox28 = New System.Windows.Forms.CheckBox
        Me.CheckedListBox2 = New System.Windows.Forms.CheckedListBox
        Me.CheckBox29 = New System.Windows.Forms.CheckBox
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.NumericUpDown5 = New System.Windows.Forms.NumericUpDown
        Me.Label2 = New System.Windows.Forms.Label
        Me.NumericUpDown6 = New System.Windows.Forms.NumericUpDown
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.tabPages.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.spnConnRetries, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnTrRetries, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabPages
        '
        Me.tabPages.Controls.Add(Me.TabPage1)
        Me.tabPages.Controls.Add(Me.TabPage2)
        Me.tabPages.Controls.Add(Me.TabPage3)
        Me.tabPages.Location = New System.Drawing.Point(8, 8)
        Me.tabPages.Name = "tabPages"
        Me.tabPages.Size = New System.Drawing.Size(544, 392)
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.chkCRC)
        Me.TabPage1.Controls.Add(Me.chkHsk)
        Me.TabPage1.Controls.Add(Me.chkInfo)
        Me.TabPage1.Controls.Add(Me.chkLog)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.cboLog)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.txtDDP)
        Me.TabPage1.Controls.Add(Me.chkExtern)
        Me.TabPage1.Controls.Add(Me.GroupBox8)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(536, 366)
        Me.TabPage1.Text = "General"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.spnConnRetries)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.spnTrRetries)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 8)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(250, 80)
        Me.GroupBox3.Text = "Retries"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(10, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Connection retries:"
        '
        'spnConnRetries
        '
        Me.spnConnRetries.Location = New System.Drawing.Point(150, 20)
        Me.spnConnRetries.Maximum = 10
        Me.spnConnRetries.Name = "spnConnRetries"
        Me.spnConnRetries.Size = New System.Drawing.Size(56, 20)
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(10, 52)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Transfer retries:"
        '
        'spnTrRetries
        '
        Me.spnTrRetries.Location = New System.Drawing.Point(150, 48)
        Me.spnTrRetries.Maximum = 10
        Me.spnTrRetries.Name = "spnTrRetries"
        Me.spnTrRetries.Size = New System.Drawing.Size(56, 20)
        '
        'chkCRC
        '
        Me.chkCRC.Location = New System.Drawing.Point(8, 96)
        Me.chkCRC.Name = "chkCRC"
        Me.chkCRC.Size = New System.Drawing.Size(180, 22)
        Me.chkCRC.Text = "Use CRC"
        '
        'chkHsk
        '
        Me.chkHsk.Location = New System.Drawing.Point(8, 120)
        Me.chkHsk.Name = "chkHsk"
        Me.chkHsk.Size = New System.Drawing.Size(180, 22)
        Me.chkHsk.Text = "Use handshake"
        '
        'chkInfo
        '
        Me.chkInfo.Location = New System.Drawing.Point(8, 144)
        Me.chkInfo.Name = "chkInfo"
        Me.chkInfo.Size = New System.Drawing.Size(180, 22)
        Me.chkInfo.Text = "Display information"
        '
        'chkLog
        '
        Me.chkLog.Location = New System.Drawing.Point(8, 168)
        Me.chkLog.Name = "chkLog"
        Me.chkLog.Size = New System.Drawing.Size(180, 22)
        Me.chkLog.Text = "Use log"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(26, 196)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Keep log:"
        Me.Label3.Visible = False
        '
        'cboLog
        '
        Me.cboLog.Items.AddRange(New Object() {"Manual", "1 month", "2 months", "3 months", "6 months", "1 year"})
        Me.cboLog.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLog.Location = New System.Drawing.Point(100, 192)
        Me.cboLog.Name = "cboLog"
        Me.cboLog.Size = New System.Drawing.Size(150, 21)
        Me.cboLog.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkFTP)
        Me.GroupBox1.Controls.Add(Me.chkXML)
        Me.GroupBox1.Location = New System.Drawing.Point(270, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(250, 80)
        Me.GroupBox1.Text = "Protocol"
        '
        'chkFTP
        '
        Me.chkFTP.Location = New System.Drawing.Point(10, 20)
        Me.chkFTP.Name = "chkFTP"
        Me.chkFTP.Size = New System.Drawing.Size(180, 22)
        Me.chkFTP.Tag = "FTP"
        Me.chkFTP.Text = "FTP"
        '
        'chkXML
        '
        Me.chkXML.Location = New System.Drawing.Point(10, 46)
        Me.chkXML.Name = "chkXML"
        Me.chkXML.Size = New System.Drawing.Size(180, 22)
        Me.chkXML.Text = "XML"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkTimer)
        Me.GroupBox2.Controls.Add(Me.chkExternal)
        Me.GroupBox2.Location = New System.Drawing.Point(270, 96)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(250, 80)
        Me.GroupBox2.Text = "Trigger"
        '
        'chkTimer
        '
        Me.chkTimer.Location = New System.Drawing.Point(10, 20)
        Me.chkTimer.Name = "chkTimer"
        Me.chkTimer.Size = New System.Drawing.Size(180, 22)
        Me.chkTimer.Tag = "Timer"
        Me.chkTimer.Text = "Timer"
        '
        'chkExternal
        '
        Me.chkExternal.Location = New System.Drawing.Point(10, 46)
        Me.chkExternal.Name = "chkExternal"
        Me.chkExternal.Size = New System.Drawing.Size(180, 22)
        Me.chkExternal.Text = "External"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 228)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Data path:"
        '
        'txtDDP
        '
        Me.txtDDP.Location = New System.Drawing.Point(100, 224)
        Me.txtDDP.Name = "txtDDP"
        Me.txtDDP.Size = New System.Drawing.Size(420, 20)
        '
        'chkExtern
        '
        Me.chkExtern.Location = New System.Drawing.Point(8, 252)
        Me.chkExtern.Name = "chkExtern"
        Me.chkExtern.Size = New System.Drawing.Size(180, 22)
        Me.chkExtern.Text = "Use external applications"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.txtExtern)
        Me.GroupBox8.Controls.Add(Me.btnExtern)
        Me.GroupBox8.Controls.Add(Me.txtExtern1)
        Me.GroupBox8.Controls.Add(Me.btnExtern1)
        Me.GroupBox8.Enabled = False
        Me.GroupBox8.Location = New System.Drawing.Point(8, 276)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(512, 74)
        Me.GroupBox8.Text = "External applications"
        '
        'txtExtern
        '
        Me.txtExtern.Location = New System.Drawing.Point(10, 18)
        Me.txtExtern.Name = "txtExtern"
        Me.txtExtern.Size = New System.Drawing.Size(450, 20)
        '
        'btnExtern
        '
        Me.btnExtern.Location = New System.Drawing.Point(466, 16)
        Me.btnExtern.Name = "btnExtern"
        Me.btnExtern.Size = New System.Drawing.Size(30, 26)
        Me.btnExtern.Text = "..."
        '
        'txtExtern1
        '
        Me.txtExtern1.Location = New System.Drawing.Point(10, 44)
        Me.txtExtern1.Name = "txtExtern1"
        Me.txtExtern1.Size = New System.Drawing.Size(450, 20)
        '
        'btnExtern1
        '
        Me.btnExtern1.Location = New System.Drawing.Point(466, 42)
        Me.btnExtern1.Name = "btnExtern1"
        Me.btnExtern1.Size = New System.Drawing.Size(30, 26)
        Me.btnExtern1.Text = "..."
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.ListView1)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.TextBox2)
        Me.TabPage2.Controls.Add(Me.Button7)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.Button4)
        Me.TabPage2.Controls.Add(Me.Button5)
        Me.TabPage2.Controls.Add(Me.Button6)
        Me.TabPage2.Controls.Add(Me.Button2)
        Me.TabPage2.Controls.Add(Me.Button3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(536, 366)
        Me.TabPage2.Text = "Upload tasks"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "Upload tasks:"
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.ListView1.Location = New System.Drawing.Point(8, 26)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(250, 260)
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "File"
        Me.ColumnHeader1.Width = 150
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Schedule"
        Me.ColumnHeader2.Width = 90
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(270, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "File:"
        '
        'TextBox2
        '
        Me.TextBox2.Enabled = False
        Me.TextBox2.Location = New System.Drawing.Point(310, 6)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(180, 20)
        '
        'Button7
        '
        Me.Button7.Enabled = False
        Me.Button7.Location = New System.Drawing.Point(494, 4)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(30, 26)
        Me.Button7.Text = "..."
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.CheckBox10)
        Me.GroupBox4.Controls.Add(Me.CheckBox18)
        Me.GroupBox4.Controls.Add(Me.CheckedListBox1)
        Me.GroupBox4.Controls.Add(Me.CheckBox19)
        Me.GroupBox4.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.NumericUpDown3)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.NumericUpDown4)
        Me.GroupBox4.Enabled = False
        Me.GroupBox4.Location = New System.Drawing.Point(270, 34)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(254, 252)
        Me.GroupBox4.Text = "Schedule"
        '
        'CheckBox10
        '
        Me.CheckBox10.Location = New System.Drawing.Point(10, 18)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(180, 22)
        Me.CheckBox10.Text = "Daily"
        '
        'CheckBox18
        '
        Me.CheckBox18.Location = New System.Drawing.Point(10, 42)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(180, 22)
        Me.CheckBox18.Text = "Selected week days"
        '
        'CheckedListBox1
        '
        Me.CheckedListBox1.Items.AddRange(New Object() {"Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday", "Sunday"})
        Me.CheckedListBox1.Location = New System.Drawing.Point(26, 66)
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.Size = New System.Drawing.Size(120, 116)
        '
        'CheckBox19
        '
        Me.CheckBox19.Location = New System.Drawing.Point(10, 188)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(180, 22)
        Me.CheckBox19.Text = "Specific date"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker1.Location = New System.Drawing.Point(26, 212)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(120, 20)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(156, 70)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "Hour:"
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.Location = New System.Drawing.Point(196, 66)
        Me.NumericUpDown3.Maximum = 23
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(48, 20)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(156, 98)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "Minute:"
        '
        'NumericUpDown4
        '
        Me.NumericUpDown4.Location = New System.Drawing.Point(196, 94)
        Me.NumericUpDown4.Maximum = 59
        Me.NumericUpDown4.Name = "NumericUpDown4"
        Me.NumericUpDown4.Size = New System.Drawing.Size(48, 20)
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(8, 294)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(80, 26)
        Me.Button4.Text = "&Add"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(92, 294)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(80, 26)
        Me.Button5.Text = "&Edit"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(176, 294)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(80, 26)
        Me.Button6.Text = "&Delete"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(270, 294)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 26)
        Me.Button2.Text = "&Save"
        Me.Button2.Visible = False
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(354, 294)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(80, 26)
        Me.Button3.Text = "&Cancel"
        Me.Button3.Visible = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Controls.Add(Me.ListView2)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Controls.Add(Me.TextBox4)
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Controls.Add(Me.Button11)
        Me.TabPage3.Controls.Add(Me.Button12)
        Me.TabPage3.Controls.Add(Me.Button13)
        Me.TabPage3.Controls.Add(Me.Button9)
        Me.TabPage3.Controls.Add(Me.Button10)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(536, 366)
        Me.TabPage3.Text = "Download tasks"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Download tasks:"
        '
        'ListView2
        '
        Me.ListView2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.ListView2.Location = New System.Drawing.Point(8, 26)
        Me.ListView2.Name = "ListView2"
        Me.ListView2.Size = New System.Drawing.Size(250, 260)
        Me.ListView2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "File"
        Me.ColumnHeader3.Width = 150
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Schedule"
        Me.ColumnHeader4.Width = 90
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(270, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "File:"
        '
        'TextBox4
        '
        Me.TextBox4.Enabled = False
        Me.TextBox4.Location = New System.Drawing.Point(310, 6)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(216, 20)
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.CheckBox20)
        Me.GroupBox6.Controls.Add(Me.CheckBox28)
        Me.GroupBox6.Controls.Add(Me.CheckedListBox2)
        Me.GroupBox6.Controls.Add(Me.CheckBox29)
        Me.GroupBox6.Controls.Add(Me.DateTimePicker4)
        Me.GroupBox6.Controls.Add(Me.Label1)
        Me.GroupBox6.Controls.Add(Me.NumericUpDown5)
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Controls.Add(Me.NumericUpDown6)
        Me.GroupBox6.Enabled = False
        Me.GroupBox6.Location = New System.Drawing.Point(270, 34)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(254, 252)
        Me.GroupBox6.Text = "Schedule"
        '
        'CheckBox20
        '
        Me.CheckBox20.Location = New System.Drawing.Point(10, 18)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(180, 22)
        Me.CheckBox20.Text = "Daily"
        '
        'CheckBox28
        '
        Me.CheckBox28.Location = New System.Drawing.Point(10, 42)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(180, 22)
        Me.CheckBox28.Text = "Selected week days"
        '
        'CheckedListBox2
        '
        Me.CheckedListBox2.Items.AddRange(New Object() {"Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday", "Sunday"})
        Me.CheckedListBox2.Location = New System.Drawing.Point(26, 66)
        Me.CheckedListBox2.Name = "CheckedListBox2"
        Me.CheckedListBox2.Size = New System.Drawing.Size(120, 116)
        '
        'CheckBox29
        '
        Me.CheckBox29.Location = New System.Drawing.Point(10, 188)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(180, 22)
        Me.CheckBox29.Text = "Specific date"
        '
        'DateTimePicker4
        '
        Me.DateTimePicker4.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.DateTimePicker4.Location = New System.Drawing.Point(26, 212)
        Me.DateTimePicker4.Name = "DateTimePicker4"
        Me.DateTimePicker4.Size = New System.Drawing.Size(120, 20)
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(156, 70)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Hour:"
        '
        'NumericUpDown5
        '
        Me.NumericUpDown5.Location = New System.Drawing.Point(196, 66)
        Me.NumericUpDown5.Maximum = 23
        Me.NumericUpDown5.Name = "NumericUpDown5"
        Me.NumericUpDown5.Size = New System.Drawing.Size(48, 20)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(156, 98)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Minute:"
        '
        'NumericUpDown6
        '
        Me.NumericUpDown6.Location = New System.Drawing.Point(196, 94)
        Me.NumericUpDown6.Maximum = 59
        Me.NumericUpDown6.Name = "NumericUpDown6"
        Me.NumericUpDown6.Size = New System.Drawing.Size(48, 20)
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(8, 294)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(80, 26)
        Me.Button11.Text = "&Add"
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(92, 294)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(80, 26)
        Me.Button12.Text = "&Edit"
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(176, 294)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(80, 26)
        Me.Button13.Text = "&Delete"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(270, 294)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(80, 26)
        Me.Button9.Text = "&Save"
        Me.Button9.Visible = False
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(354, 294)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(80, 26)
        Me.Button10.Text = "&Cancel"
        Me.Button10.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(376, 408)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(84, 26)
        Me.Button1.Text = "OK"
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(468, 408)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(84, 26)
        Me.Button16.Text = "Cancel"
        '
        'Param
        '
        Me.ClientSize = New System.Drawing.Size(560, 442)
        Me.Controls.Add(Me.tabPages)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button16)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Param"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Parameters"
        CType(Me.spnConnRetries, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnTrRetries, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPages.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
