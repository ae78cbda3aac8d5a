''' <summary>
''' Checks the Param dialog against a cParManager reset to its defaults for each test. OK applies
''' the changes, which survive a write and a fresh read with their types. Cancel and the close box
''' leave the values untouched.
''' </summary>
Public Class ParamTests
    Private ReadOnly oPM As New cParManager

    Public Sub New()
        TestFolder.Enter()
        oPM.FromScratch()
    End Sub

    <Fact>
    Public Sub OkSavesTheChangesAndTheFileReadsBackWithItsTypes()
        Dim oForm As New Param
        Dim bDefaults As Boolean
        oForm.oPMLocal = oPM
        ' Act runs inside the modal loop that the second lambda opens.
        WhileModal(Sub()
                       ' Read before any change: the defaults have FTP and Timer checked and XML
                       ' and External unchecked.
                       bDefaults = oForm.chkFTP.Checked And oForm.chkTimer.Checked And Not oForm.chkXML.Checked And Not oForm.chkExternal.Checked
                       oForm.spnConnRetries.Value = 5
                       oForm.chkXML.Checked = True
                       oForm.chkExternal.Checked = True
                       oForm.chkLog.Checked = False
                       oForm.Button1.PerformClick()
                   End Sub, Sub() oForm.ShowDialog())
        Assert.True(bDefaults)
        Assert.False(oForm.bCancel)
        ' Checking External clears Timer.
        Assert.False(oForm.chkTimer.Checked)

        oPM.WriteToFile("C:\Param.txt")
        Dim oRead As New cParManager
        oRead.ReadFromFile("C:\Param.txt")
        With oRead.Parameters
            Assert.Equal(13, .Count)
            ' Numbers and enum values read back as Long, and UseLog reads back as Boolean.
            Assert.Equal(5L, .Item("ConnRetries").Value)
            Assert.Equal(CLng(Start.Protocol.epXML), .Item("Protocol").Value)
            Assert.Equal(CLng(Start.Trigger.etExternal), .Item("Trigger").Value)
            Assert.Equal(False, .Item("UseLog").Value)
            ' LogStore and DDP were not touched, so they keep their FromScratch defaults.
            Assert.Equal(CLng(Start.eLog.el6Months), .Item("LogStore").Value)
            Assert.Equal("C:\", .Item("DDP").Value)
        End With
    End Sub

    <Fact>
    Public Sub CancelAndTheCloseBoxChangeNothing()
        Dim oCancelled As New Param
        oCancelled.oPMLocal = oPM
        WhileModal(Sub()
                       oCancelled.spnConnRetries.Value = 7
                       oCancelled.Button16.PerformClick()
                   End Sub, Sub() oCancelled.ShowDialog())
        Dim oClosed As New Param
        oClosed.oPMLocal = oPM
        WhileModal(Sub()
                       oClosed.spnConnRetries.Value = 7
                       oClosed.Close()
                   End Sub, Sub() oClosed.ShowDialog())
        Assert.True(oCancelled.bCancel)
        Assert.True(oClosed.bCancel)
        ' 3 is the FromScratch default, so neither dialog applied its 7.
        Assert.Equal(3L, oPM.Parameters("ConnRetries").Value)
    End Sub
End Class
