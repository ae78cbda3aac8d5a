Public Class ConnectTests
    <Fact>
    Public Sub AddedConnectionIsSavedOnCloseAndReadBack()
        TestFolder.Enter()
        Dim oForm As New Connect
        oForm.Show()
        oForm.btnAdd.PerformClick()
        oForm.txtConnection.Text = "Local"
        oForm.txtFTP.Text = "127.0.0.1"
        oForm.txtPort.Text = "2121"
        oForm.txtUser.Text = "user"
        oForm.txtPwd.Text = "se cret"
        oForm.optASCII.Checked = True
        oForm.optActive.Checked = True
        oForm.btnAdd.PerformClick()
        oForm.Close()

        Dim oCM As New cCnManager
        oCM.ReadFromFile("C:\Cn.txt")
        Assert.Equal(1, oCM.Connections.Count)
        With oCM.Connections(0)
            Assert.Equal("Local", .Name)
            Assert.Equal("127.0.0.1", .FTP)
            Assert.Equal(2121S, .Port)
            Assert.Equal("user", .UserName)
            Assert.Equal("se cret", .Password)
            Assert.Equal(cConnection.cnTransfer.ASCII, .Transfer)
            Assert.Equal(cConnection.cnType.Active, .Connection)
            Assert.True(.DefaultConnection)
        End With
    End Sub
End Class
