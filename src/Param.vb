''' <summary>
''' Shows a settings dialog over the named values held in oPMLocal. Load copies each value into a
''' control, and OK writes every control back under the same name and sets bCancel to False. Cancel,
''' or closing the window, sets bCancel to True and writes nothing. The form is only ever hidden, so
''' the caller can reuse it and read bCancel and oPMLocal afterwards. Two pairs of check boxes,
''' FTP/XML and Timer/External, are kept opposite through shared handlers that choose a branch by
''' the sender's Tag.
''' </summary>
Public Class Param
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each form instance creates its own cParManager here; Load reads from it and OK writes into
    ''' it.
    ''' </summary>
    Public oPMLocal As cParManager = New cParManager
    ''' <summary>
    ''' Read after the form hides: True after Cancel or a window close, False after OK.
    ''' </summary>
    Public bCancel As Boolean

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub Param_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Stored values are converted to Integer and assigned directly, so they must lie within
        ' each spinner's allowed range.
        spnConnRetries.Value = CInt(oPMLocal.Parameters("ConnRetries").Value)
        spnTrRetries.Value = CInt(oPMLocal.Parameters("TransferRetries").Value)
        chkCRC.Checked = oPMLocal.Parameters("UseCRC").Value
        chkHsk.Checked = oPMLocal.Parameters("UseHsk").Value
        chkInfo.Checked = oPMLocal.Parameters("DisplayInfo").Value
        chkLog.Checked = oPMLocal.Parameters("UseLog").Value
        ' The stored number is used as the list index, so it must be a valid position in cboLog,
        ' or -1 for no selection.
        cboLog.SelectedIndex = oPMLocal.Parameters("LogStore").Value

        ' Only epFTP shows FTP; any other stored value shows XML, and saving then writes epXML.
        chkFTP.Checked = (CByte(oPMLocal.Parameters("Protocol").Value) = Start.Protocol.epFTP)
        chkXML.Checked = Not chkFTP.Checked

        ' Only etSchedule checks Timer; any other stored value shows External, and OK then saves
        ' etExternal.
        chkTimer.Checked = (CByte(oPMLocal.Parameters("Trigger").Value) = Start.Trigger.etSchedule)
        chkExternal.Checked = Not chkTimer.Checked
        chkExtern.Checked = oPMLocal.Parameters("ExternalApp").Value
        txtExtern.Text = oPMLocal.Parameters("ExAppName").Value
        txtExtern1.Text = oPMLocal.Parameters("ExAppName1").Value
        txtDDP.Text = oPMLocal.Parameters("DDP").Value
    End Sub

    Private Sub chkExtern_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExtern.CheckedChanged
        ' CheckedChanged fires only when the value actually changes, so GroupBox8 keeps its
        ' designer state if the loaded value equals the default.
        GroupBox8.Enabled = chkExtern.Checked
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        bCancel = True
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Closing is cancelled and the form only hidden, so the same instance and its oPMLocal stay
    ''' usable; closing the visible form counts as a cancel. Mono also raises Closing after OK or
    ''' Cancel has hidden the form, which leaves bCancel as that button set it.
    ''' </summary>
    Private Sub Param_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If Me.Visible Then bCancel = True
        Me.Hide()
        e.Cancel = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        With oPMLocal
            .Parameters("ConnRetries").Value = spnConnRetries.Value
            .Parameters("TransferRetries").Value = spnTrRetries.Value
            .Parameters("UseCRC").Value = chkCRC.Checked
            .Parameters("UseHsk").Value = chkHsk.Checked
            .Parameters("DisplayInfo").Value = chkInfo.Checked
            .Parameters("UseLog").Value = chkLog.Checked
            ' SelectedIndex is -1 if nothing is selected, and that -1 is stored as is.
            .Parameters("LogStore").Value = cboLog.SelectedIndex

            ' Must match the load mapping.
            .Parameters("Protocol").Value = IIf(chkFTP.Checked, Start.Protocol.epFTP, Start.Protocol.epXML)
            .Parameters("Trigger").Value = IIf(chkTimer.Checked, Start.Trigger.etSchedule, Start.Trigger.etExternal)
            .Parameters("ExternalApp").Value = chkExtern.Checked
            .Parameters("ExAppName").Value = txtExtern.Text
            .Parameters("ExAppName1").Value = txtExtern1.Text
            .Parameters("DDP").Value = txtDDP.Text
        End With
        ' OK is the only path that clears bCancel.
        bCancel = False
        Me.Hide()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
    End Sub

    ''' <summary>
    ''' Switches one of two pages between viewing and editing. bPageUpload picks the page; bEdit
    ''' enables that page's input controls and shows one set of buttons while hiding the other.
    ''' </summary>
    Private Sub HideButtons(ByVal bPageUpload As Boolean, ByVal bEdit As Boolean)
        If bPageUpload Then
            TextBox2.Enabled = bEdit
            Button7.Enabled = bEdit
            GroupBox4.Enabled = bEdit
            Button4.Visible = Not bEdit
            Button5.Visible = Not bEdit
            Button6.Visible = Not bEdit
            Button2.Visible = bEdit
            Button3.Visible = bEdit
        Else
            TextBox4.Enabled = bEdit
            GroupBox6.Enabled = bEdit
            Button11.Visible = Not bEdit
            Button12.Visible = Not bEdit
            Button13.Visible = Not bEdit
            Button9.Visible = bEdit
            Button10.Visible = bEdit
        End If
    End Sub

    Private Sub chkLog_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLog.CheckedChanged
        ' Hiding the log controls keeps cboLog's selection, so OK still saves it.
        Label3.Visible = chkLog.Checked
        cboLog.Visible = chkLog.Checked
    End Sub


    Private Sub chkFTP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFTP.CheckedChanged
        ' With chkFTP tagged "FTP", the other box follows whichever box changed. Example: checking
        ' FTP clears XML. That raises XML's handler, which sets FTP to Not False = True. FTP
        ' already holds True, so no further event fires and the calls stop.
        If sender.tag = "FTP" Then
            chkXML.Checked = Not chkFTP.Checked
        Else
            chkFTP.Checked = Not chkXML.Checked
        End If
    End Sub

    Private Sub chkXML_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkXML.CheckedChanged
        ' Passes chkXML explicitly, so its Tag must not be "FTP" or the wrong branch runs.
        chkFTP_CheckedChanged(chkXML, New System.EventArgs)
    End Sub

    Private Sub chkTimer_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTimer.CheckedChanged
        ' Same pattern as the FTP/XML pair; chkTimer must carry the Tag "Timer".
        If sender.tag = "Timer" Then
            chkExternal.Checked = Not chkTimer.Checked
        Else
            chkTimer.Checked = Not chkExternal.Checked
        End If
    End Sub

    Private Sub chkExternal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExternal.CheckedChanged
        ' Passes chkExternal as sender so the shared handler takes the External branch.
        chkTimer_CheckedChanged(chkExternal, New System.EventArgs)
    End Sub

    Private Sub btnExtern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExtern.Click
        ' Both browse buttons share ofd; dismissing the dialog leaves the text box unchanged.
        If ofd.ShowDialog() = DialogResult.OK Then txtExtern.Text = ofd.FileName
    End Sub

    Private Sub btnExtern1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExtern1.Click
        If ofd.ShowDialog() = DialogResult.OK Then txtExtern1.Text = ofd.FileName
    End Sub

    Private Sub TabPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Click

    End Sub

End Class
