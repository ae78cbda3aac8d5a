''' <summary>
''' Dialog for picking a date and time. It opens on the current moment, and the caller reads dDate
''' after the form hides.
''' </summary>
Public Class DateSel
    Public dDate As Date

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub DateSel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        dtp.Value = Now
        dtp.Format = DateTimePickerFormat.Custom
        dtp.CustomFormat = "dd-MM-yyyy"
        spnH.Value = Now.Hour
        spnM.Value = Now.Minute
        spnS.Value = Now.Second
    End Sub

    Private Sub ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Only the button whose Tag is "1" stores a value. The date uses the short date pattern,
        ' and each time field is padded to two digits.
        If sender.tag = "1" Then
            dDate = "#" & Format(dtp.Value, "d") & " " & Format(spnH.Value, "00") & ":" & Format(spnM.Value, "00") & ":" & Format(spnS.Value, "00") & "#"
        End If
        Me.Hide()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ButtonClick(sender, e)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ButtonClick(sender, e)
    End Sub
End Class
