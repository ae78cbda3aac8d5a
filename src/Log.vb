''' <summary>
''' Shows the plain-text log at C:\FTPLog.txt in a rich text box and lets the user print it, delete
''' it, or delete entries before a date chosen in a DateSel dialog, all through one shared cLog
''' instance. Each change to the file is followed by RefreshLog so the box matches what is on disk.
''' </summary>
Public Class Log
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    Dim oLog As New cLog

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub

    Private Sub Log_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        RefreshLog()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        oLog.PrintLog("C:\FTPLog.txt")
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        oLog.DeleteLog("C:\FTPLog.txt")
        RefreshLog()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim oDateSel As New DateSel()
        oDateSel.ShowDialog()
        ' Under Mono a dialog that ends by hiding leaves the window that showed it disabled.
        Me.Enabled = True
        ' A Date compared with Nothing is compared with the default date, so a dDate left unset
        ' skips the deletion and the refresh.
        If oDateSel.dDate <> Nothing Then
            oLog.DeleteBefore(oDateSel.dDate, "C:\FTPLog.txt")
            RefreshLog()
        End If
        oDateSel.Close()
        oDateSel = Nothing
    End Sub

    Private Sub RefreshLog()
        ' Dir returns an empty string when no file matches, so a zero length means the log does
        ' not exist yet.
        If Dir("C:\FTPLog.txt", FileAttribute.Normal).Length > 0 Then
            rtbLog.LoadFile("C:\FTPLog.txt", System.Windows.Forms.RichTextBoxStreamType.PlainText)
        Else
            rtbLog.Text = "No log file..."
        End If

    End Sub

End Class
