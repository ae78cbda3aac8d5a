''' <summary>
''' Drives the Connect form as a user would, with each test in a fresh folder. One test adds and
''' edits a connection, then has a new manager read back the saved C:\Cn.txt. Another deletes the
''' last of three connections and checks both the list and the shown fields. A last test checks the
''' rule in Start.NumKeyOK that a decimal separator is taken only once, and only when decimals are
''' allowed.
''' </summary>
Public Class ConnectTests
    Public Sub New()
        TestFolder.Enter()
    End Sub

    <Fact>
    Public Sub AddedAndEditedConnectionIsSavedOnCloseAndReadBack()
        Dim oForm As New Connect
        oForm.Show()
        ' Add is clicked before and after filling the fields, and the port assert shows the entry
        ' is stored after the second click; Edit is used the same way.
        oForm.btnAdd.PerformClick()
        oForm.txtConnection.Text = "Local"
        oForm.txtFTP.Text = "127.0.0.1"
        oForm.txtPort.Text = "40021"
        oForm.txtUser.Text = "user"
        ' The inner space checks that reading keeps the value as written.
        oForm.txtPwd.Text = "se cret"
        oForm.optASCII.Checked = True
        oForm.optActive.Checked = True
        oForm.btnAdd.PerformClick()
        Assert.Equal(40021, oForm.oCM.Connections(0).Port)
        oForm.btnEdit.PerformClick()
        oForm.txtPort.Text = "65535"
        oForm.btnEdit.PerformClick()
        oForm.Close()

        ' A new manager is used, so every value checked below comes from the file.
        Dim oCM As New cCnManager
        oCM.ReadFromFile("C:\Cn.txt")
        Assert.Equal(1, oCM.Connections.Count)
        With oCM.Connections(0)
            Assert.Equal("Local", .Name)
            Assert.Equal("127.0.0.1", .FTP)
            Assert.Equal(65535, .Port)
            Assert.Equal("user", .UserName)
            Assert.Equal("se cret", .Password)
            Assert.Equal(cConnection.cnTransfer.ASCII, .Transfer)
            Assert.Equal(cConnection.cnType.Active, .Connection)
            Assert.True(.DefaultConnection)
        End With
    End Sub

    <Fact>
    Public Sub DeletingTheLastConnectionShowsTheFirstOfTheRest()
        Dim oForm As New Connect
        For Each sName As String In {"A", "B", "C"}
            oForm.oCM.Connections.Add(sName, "127.0.0.1", 21, "user", "pwd", cConnection.cnTransfer.Binary, cConnection.cnType.Passive, False)
        Next
        oForm.Show()
        oForm.lstConnections.SelectedIndex = 2
        ' The timer answers Delete's confirmation box with Yes once it shows.
        AnswerMsgBox(DialogResult.Yes)
        oForm.btnDelete.PerformClick()
        Assert.Equal(2, oForm.lstConnections.Items.Count)
        Assert.Equal({"A", "B"}, From oCn As cConnection In oForm.oCM.Connections Select oCn.Name)
        Assert.Equal("A", oForm.txtConnection.Text)
        oForm.Close()
    End Sub

    <Fact>
    Public Sub DecimalSeparatorIsTakenOnceWhereDecimalsAreAllowed()
        Dim sSep As String = Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
        Assert.True(Start.NumKeyOK(Asc(sSep), "12", 2))
        Assert.False(Start.NumKeyOK(Asc(sSep), "1" & sSep & "2", 2))
        Assert.False(Start.NumKeyOK(Asc(sSep), "12", 0))
    End Sub
End Class
