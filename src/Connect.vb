Option Explicit On

Imports System.Collections

Public Class Connect

    ''' <summary>
    ''' Records how the form was left, set just before each Me.Hide(): 0 from Exit, 1 from Connect
    ''' on a stored entry, 2 from Quick Connect. Whoever shows the form can read it once the form is
    ''' hidden.
    ''' </summary>
    Public bytButton As Byte
    ''' <summary>
    ''' Holds the stored connections. The list box shows them in the same order, so a list index
    ''' doubles as an index into oCM.Connections.
    ''' </summary>
    Public oCM As New cCnManager

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    ''' <summary>
    ''' Trim removes only spaces, so a host of tabs still passes. Val reads the leading number, so
    ''' "8080x" gives 8080 and is accepted, while an empty box gives 0 and is rejected.
    ''' </summary>
    Private Sub btnQuickConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuickConnect.Click
        If txtQuickFTP.Text.Trim(" "c) = String.Empty Then
            MsgBox("Cannot connect to a non-existing server!", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "TransData v1.00 (alpha)")
            txtQuickFTP.SelectAll()
            Exit Sub
        ElseIf (Val(txtQuickPort.Text) <= 0) Or (Val(txtQuickPort.Text) > 65535) Then
            MsgBox("Invalid port value!", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "TransData v1.00 (alpha)")
            txtQuickPort.SelectAll()
            Exit Sub
        End If
        bytButton = 2
        Me.Hide()
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        bytButton = 0
        Me.Hide()
    End Sub

    ''' <summary>
    ''' ImageIndex serves as a mode flag. 0 means the button connects with the selected entry. 9,
    ''' set by Add and Edit, means it is showing "Cancel" while fields are editable.
    ''' </summary>
    Private Sub btnConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnect.Click
        If btnConnect.ImageIndex = 0 Then
            If txtFTP.Text.Trim(" "c) = String.Empty Then
                MsgBox("Cannot connect to a non-existing server!", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "TransData v1.00 (alpha)")
                txtFTP.SelectAll()
                Exit Sub
            ElseIf (Val(txtPort.Text) <= 0) Or (Val(txtPort.Text) > 65535) Then
                MsgBox("Invalid port value!", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "TransData v1.00 (alpha)")
                txtPort.SelectAll()
                Exit Sub
            End If
            bytButton = 1
            Me.Hide()
        Else
            ' The cancel path rebinds the list, makes the fields read-only again and reloads them
            ' from the selected entry, so typed changes are thrown away. Add and Edit also call
            ' this after saving, to leave edit mode the same way.
            oCM_FinishedLoading()
            txtConnection.ReadOnly = True
            txtFTP.ReadOnly = True
            txtPort.ReadOnly = True
            txtUser.ReadOnly = True
            txtPwd.ReadOnly = True
            chkDefault.Enabled = False
            btnConnect.Text = "Co&nnect"
            btnConnect.ImageIndex = 0
            EnableButtons()
            ' The handler is called directly so the text boxes show the selected entry after
            ' rebinding. It is skipped when nothing is stored, because it would index an empty
            ' collection.
            If oCM.Connections.Count > 0 Then
                lstConnections_SelectedIndexChanged(lstConnections, New System.EventArgs)
            End If

        End If
    End Sub

    Private Sub Connect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The list must be bound before EnableButtons, which depends on the connection count.
        Call oCM_FinishedLoading()

        Call EnableButtons()
    End Sub
    ''' <summary>
    ''' Add is always available. Connect, Edit and Delete need at least one stored connection,
    ''' because each acts on the selected entry.
    ''' </summary>
    Private Sub EnableButtons()
        btnAdd.Enabled = True

        If oCM.Connections.Count <= 0 Then
            btnConnect.Enabled = False
            btnEdit.Enabled = False
            btnDelete.Enabled = False
        Else
            btnConnect.Enabled = True
            btnEdit.Enabled = True
            btnDelete.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Add works in two clicks. The first unlocks the fields. The second, made while they are
    ''' unlocked, validates and stores the entry.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        If txtConnection.ReadOnly = True Then
            txtConnection.ReadOnly = False
            txtFTP.ReadOnly = False
            txtPort.ReadOnly = False
            txtUser.ReadOnly = False
            txtPwd.ReadOnly = False
            chkDefault.Enabled = True
            btnConnect.Enabled = True
            btnConnect.Text = "Cancel"
            ' Switches btnConnect into its Cancel role, so btnConnect_Click takes the cancel
            ' branch.
            btnConnect.ImageIndex = 9
            btnEdit.Enabled = False
            btnDelete.Enabled = False
            ' Only the port is prefilled, with the standard FTP port 21. The other fields keep the
            ' values of the entry shown before.
            txtPort.Text = "21"
            If oCM.Connections.Count <= 0 Then
                ' The first connection ever added is made the default without asking.
                chkDefault.Checked = True
            End If
        Else
            ' These checks test raw length, unlike the trimmed check in Connect, so a name of only
            ' spaces passes here.
            If txtConnection.Text.Length = 0 Then
                MsgBox("Invalid connection name!", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "TransData v1.00")
                txtConnection.SelectAll()
                Exit Sub
            ElseIf txtFTP.Text.Length = 0 Then
                MsgBox("Invalid FTP address!", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "TransData v1.00")
                txtFTP.SelectAll()
                Exit Sub
            ElseIf (Val(txtPort.Text) <= 0) Or (Val(txtPort.Text) > 65535) Then
                MsgBox("Invalid port number!", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "TransData v1.00")
                txtPort.SelectAll()
                Exit Sub
            ElseIf chkDefault.Checked = True And oCM.Connections.Count > 0 Then
                ' Answering Yes clears the default flag on every stored entry before the new one
                ' is added. Answering No returns focus to the checkbox and saves nothing.
                If MsgBox("Are you sure you want this connection to become the default connection?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "TransData v1.00 (alpha)") = MsgBoxResult.Yes Then
                    Dim oCN As cConnection
                    For Each oCN In oCM.Connections
                        oCN.DefaultConnection = False
                    Next
                Else
                    chkDefault.Select()
                    Exit Sub
                End If
            End If
            ' Each radio pair becomes its enum value, for example optBinary checked gives
            ' cnTransfer.Binary and otherwise ASCII.
            oCM.Connections.Add(txtConnection.Text.Trim(" "c), txtFTP.Text.Trim(" "c), CInt(txtPort.Text), txtUser.Text, txtPwd.Text, CType(IIf(optBinary.Checked = True, cConnection.cnTransfer.Binary, cConnection.cnTransfer.ASCII), cConnection.cnTransfer), CType(IIf(optActive.Checked = True, cConnection.cnType.Active, cConnection.cnType.Passive), cConnection.cnType), chkDefault.Checked)
            ' Reuses the cancel branch to lock the fields and rebind the list so it includes the
            ' new entry.
            btnConnect_Click(btnConnect, New System.EventArgs)
            lstConnections.SelectedIndex = oCM.Connections.Count - 1
        End If
    End Sub

    Private Sub Connect_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Every stored connection is written to a fixed file path when the form closes. Changes
        ' made in the form reach that file only through this step.
        oCM.WriteToFile("C:\Cn.txt")
    End Sub

    ''' <summary>
    ''' Copies the entries into a new ArrayList and binds it, so each call replaces the list
    ''' contents. With no entries, an empty list is bound. Copying from index 0 keeps list positions
    ''' equal to collection positions.
    ''' </summary>
    Private Sub oCM_FinishedLoading()
        Dim intCount As Integer
        Dim aryCn As New ArrayList
        If oCM.Connections.Count > 0 Then
            For intCount = 0 To oCM.Connections.Count - 1
                aryCn.Add(oCM.Connections.Item(intCount))
            Next
        End If

        lstConnections.DataSource = aryCn
        lstConnections.DisplayMember = "Name"

    End Sub


    Private Sub lstConnections_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstConnections.SelectedIndexChanged
        ' sender.selectedindex is late-bound, so sender must be the list box. Both the event and
        ' the direct calls pass lstConnections.
        txtConnection.Text = oCM.Connections(sender.selectedindex).Name
        txtFTP.Text = oCM.Connections(sender.selectedindex).FTP
        txtPort.Text = CStr(oCM.Connections(sender.selectedindex).Port)
        txtUser.Text = oCM.Connections(sender.selectedindex).UserName
        txtPwd.Text = oCM.Connections(sender.selectedindex).Password
        If oCM.Connections(sender.selectedindex).Transfer = cConnection.cnTransfer.Binary Then
            optBinary.Checked = True
        Else
            optASCII.Checked = True
        End If
        If oCM.Connections(sender.selectedindex).Connection = cConnection.cnType.Active Then
            optActive.Checked = True
        Else
            optPassive.Checked = True
        End If
        chkDefault.Checked = oCM.Connections(sender.selectedindex).DefaultConnection
    End Sub

    ''' <summary>
    ''' Edit follows the same two-click pattern as Add, but it disables Add and Delete instead of
    ''' Edit while the fields are unlocked.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If txtConnection.ReadOnly = True Then
            txtConnection.ReadOnly = False
            txtFTP.ReadOnly = False
            txtPort.ReadOnly = False
            txtUser.ReadOnly = False
            txtPwd.ReadOnly = False
            chkDefault.Enabled = True
            btnConnect.Enabled = True
            btnConnect.Text = "Cancel"
            btnConnect.ImageIndex = 9
            btnAdd.Enabled = False
            btnDelete.Enabled = False
        Else
            If txtConnection.Text.Length = 0 Then
                MsgBox("Invalid connection name!", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "TransData v1.00")
                txtConnection.SelectAll()
                Exit Sub
            ElseIf txtFTP.Text.Length = 0 Then
                MsgBox("Invalid FTP address!", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "TransData v1.00")
                txtFTP.SelectAll()
                Exit Sub
            ElseIf (Val(txtPort.Text) <= 0) Or (Val(txtPort.Text) > 65535) Then
                MsgBox("Invalid port number!", MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, "TransData v1.00")
                txtPort.SelectAll()
                Exit Sub
            End If
            ' The entry at the selected list index is updated in place. Its position and default
            ' flag are not touched here.
            With oCM.Connections.Item(lstConnections.SelectedIndex)
                .Name = txtConnection.Text.Trim(" "c)
                .FTP = txtFTP.Text.Trim(" "c)
                .Port = CInt(txtPort.Text)
                .UserName = txtUser.Text
                .Password = txtPwd.Text
                .Transfer = CType(IIf(optBinary.Checked = True, cConnection.cnTransfer.Binary, cConnection.cnTransfer.ASCII), cConnection.cnTransfer)
                .Connection = CType(IIf(optActive.Checked = True, cConnection.cnType.Active, cConnection.cnType.Passive), cConnection.cnType)
            End With
            ' When the box is checked, the loop clears the default flag on all other entries and
            ' sets it on the edited one, without asking as Add does. When the box is unchecked,
            ' the entry's stored default flag stays as it was.
            If chkDefault.Checked = True And oCM.Connections.Count > 0 Then
                Dim intCount As Long
                For intCount = 0 To oCM.Connections.Count - 1
                    If Not intCount = lstConnections.SelectedIndex Then
                        oCM.Connections(intCount).DefaultConnection = False
                    Else
                        oCM.Connections(intCount).DefaultConnection = True
                    End If
                Next
            End If
            btnConnect_Click(btnConnect, New System.EventArgs)
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' The confirmation names the selected entry. The No button is the default choice.
        If MsgBox("Are you sure you want to delete connection " & oCM.Connections.Item(lstConnections.SelectedIndex).Name & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "TransData v1.00 (alpha)") = MsgBoxResult.Yes Then
            ' After removal, rebinding and resetting the form puts it back in its read-only view,
            ' the same state the cancel path leaves.
            oCM.Connections.Remove(lstConnections.SelectedIndex)
            oCM_FinishedLoading()
            txtConnection.ReadOnly = True
            txtFTP.ReadOnly = True
            txtPort.ReadOnly = True
            txtUser.ReadOnly = True
            txtPwd.ReadOnly = True
            chkDefault.Enabled = False
            btnConnect.Text = "Co&nnect"
            btnConnect.ImageIndex = 0
            EnableButtons()
            If oCM.Connections.Count > 0 Then
                lstConnections_SelectedIndexChanged(lstConnections, New System.EventArgs)
            End If
        End If
    End Sub

    Private Sub txtPort_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPort.TextChanged

    End Sub

    Private Sub txtPort_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPort.KeyPress
        ' Setting Handled to True drops the keystroke. A key therefore reaches the box only when
        ' Start.NumKeyOK accepts its character code together with the box's current text.
        e.Handled = Not Start.NumKeyOK(Asc(e.KeyChar), sender.Text, 0)
    End Sub

    Private Sub txtQuickPort_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQuickPort.KeyPress
        e.Handled = Not Start.NumKeyOK(Asc(e.KeyChar), sender.Text, 0)
    End Sub
End Class
