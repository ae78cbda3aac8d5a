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
End Class
