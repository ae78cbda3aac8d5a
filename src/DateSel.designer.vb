Partial Class DateSel
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents dtp As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents spnS As System.Windows.Forms.NumericUpDown
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents spnM As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents spnH As System.Windows.Forms.NumericUpDown

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtp = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.spnH = New System.Windows.Forms.NumericUpDown
        Me.Label3 = New System.Windows.Forms.Label
        Me.spnM = New System.Windows.Forms.NumericUpDown
        Me.Label4 = New System.Windows.Forms.Label
        Me.spnS = New System.Windows.Forms.NumericUpDown
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        CType(Me.spnH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Date:"
        '
        'dtp
        '
        Me.dtp.Location = New System.Drawing.Point(80, 8)
        Me.dtp.Name = "dtp"
        Me.dtp.Size = New System.Drawing.Size(120, 20)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Hour:"
        '
        'spnH
        '
        Me.spnH.Location = New System.Drawing.Point(80, 38)
        Me.spnH.Maximum = 23
        Me.spnH.Name = "spnH"
        Me.spnH.Size = New System.Drawing.Size(56, 20)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "Minute:"
        '
        'spnM
        '
        Me.spnM.Location = New System.Drawing.Point(80, 66)
        Me.spnM.Maximum = 59
        Me.spnM.Name = "spnM"
        Me.spnM.Size = New System.Drawing.Size(56, 20)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 98)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "Second:"
        '
        'spnS
        '
        Me.spnS.Location = New System.Drawing.Point(80, 94)
        Me.spnS.Maximum = 59
        Me.spnS.Name = "spnS"
        Me.spnS.Size = New System.Drawing.Size(56, 20)
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(8, 130)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 26)
        Me.Button1.Tag = "1"
        Me.Button1.Text = "OK"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(112, 130)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(88, 26)
        Me.Button2.Tag = "0"
        Me.Button2.Text = "Cancel"
        '
        'DateSel
        '
        Me.ClientSize = New System.Drawing.Size(212, 166)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtp)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.spnH)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.spnM)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.spnS)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DateSel"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Delete before"
        CType(Me.spnH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
