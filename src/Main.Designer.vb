Partial Class Main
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

    Friend WithEvents btnConnections As System.Windows.Forms.Button
    Friend WithEvents btnParameters As System.Windows.Forms.Button
    Friend WithEvents btnLog As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnConnections = New System.Windows.Forms.Button
        Me.btnParameters = New System.Windows.Forms.Button
        Me.btnLog = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnConnections
        '
        Me.btnConnections.Location = New System.Drawing.Point(16, 16)
        Me.btnConnections.Name = "btnConnections"
        Me.btnConnections.Size = New System.Drawing.Size(200, 28)
        Me.btnConnections.Text = "&Connections"
        '
        'btnParameters
        '
        Me.btnParameters.Location = New System.Drawing.Point(16, 52)
        Me.btnParameters.Name = "btnParameters"
        Me.btnParameters.Size = New System.Drawing.Size(200, 28)
        Me.btnParameters.Text = "&Parameters"
        '
        'btnLog
        '
        Me.btnLog.Location = New System.Drawing.Point(16, 88)
        Me.btnLog.Name = "btnLog"
        Me.btnLog.Size = New System.Drawing.Size(200, 28)
        Me.btnLog.Text = "&Log"
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(16, 124)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(200, 28)
        Me.btnExit.Text = "E&xit"
        '
        'Main
        '
        Me.ClientSize = New System.Drawing.Size(232, 168)
        Me.Controls.Add(Me.btnConnections)
        Me.Controls.Add(Me.btnParameters)
        Me.Controls.Add(Me.btnLog)
        Me.Controls.Add(Me.btnExit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TransData v1.00 (alpha)"
        Me.ResumeLayout(False)

    End Sub
End Class
