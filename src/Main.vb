''' <summary>
''' Main form whose buttons open the connection, parameter and log dialogs. The Connect dialog works
''' on the shared oCnM. After that dialog closes, its bytButton picks either the selected saved
''' connection or a one-off connection built from the quick fields. LogIn is then run with that
''' connection, and its listing or error is shown. The parameter dialog edits oPM, which is written
''' to C:\Param.txt unless the dialog was cancelled.
''' </summary>
Public Class Main
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub btnConnections_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnections.Click
        Dim oConnect As New Connect
        Dim oCn As cConnection
        Dim bOK As Boolean
        Dim sResult As String
        oConnect.oCM = oCnM
        oConnect.ShowDialog()
        ' Under Mono a dialog that ends by hiding leaves the window that showed it disabled.
        Me.Enabled = True
        ' Any other bytButton value leaves oCn as Nothing, so no log-in is tried.
        Select Case oConnect.bytButton
            Case 1
                ' SelectedIndex is zero-based, which is the form cCnList's Item expects.
                oCn = oCnM.Connections(oConnect.lstConnections.SelectedIndex)
            Case 2
                ' A quick connection is not saved.
                oCn = New cConnection
                oCn.FTP = oConnect.txtQuickFTP.Text.Trim(" "c)
                ' CInt raises an exception for an empty or non-numeric port.
                oCn.Port = CInt(oConnect.txtQuickPort.Text)
                oCn.UserName = oConnect.txtQuickUser.Text
                oCn.Password = oConnect.txtQuickPwd.Text
        End Select
        ' Closing the form saves the connections to C:\Cn.txt.
        oConnect.Close()
        If Not IsNothing(oCn) Then
            ' LogIn reports success through bOK and returns either the file listing or the error
            ' text.
            sResult = LogIn(oCn, bOK)
            If bOK Then
                MsgBox("Files on " & oCn.FTP & ":" & vbCrLf & sResult, MsgBoxStyle.Information, "TransData v1.00 (alpha)")
            Else
                MsgBox("Cannot log in to " & oCn.FTP & "! " & sResult, MsgBoxStyle.Exclamation, "TransData v1.00 (alpha)")
            End If
        End If
    End Sub

    Private Sub btnParameters_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnParameters.Click
        Dim oParam As New Param
        oParam.oPMLocal = oPM
        oParam.ShowDialog()
        Me.Enabled = True
        ' bCancel stays set after Cancel or the close box, so the file is rewritten only after OK.
        If Not oParam.bCancel Then oPM.WriteToFile("C:\Param.txt")
        oParam.Dispose()
    End Sub

    Private Sub btnLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLog.Click
        Dim oLog As New Log
        oLog.ShowDialog()
        oLog.Dispose()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class
