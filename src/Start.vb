Module Start

    '/* Global variables with default values */
    Public WithEvents oPM As cParManager       '/* Object containing and managing the parameters of a test */
    Public WithEvents oCnM As cCnManager       '/* Object containing and managing the connections to the different FTP and WS */

    Public Enum Protocol As Byte        '/* The protocol used for an Interface definition */
        epFTP = 1
        epXML
    End Enum

    Public Enum Trigger As Byte         '/* The interface triggering type */
        etSchedule = 1
        etExternal
    End Enum

    Public Enum eLog As Byte            '/* How many months of log must be erased */
        elManual
        el1Month
        el2Months
        el3Months
        el6Months
        elYear
    End Enum

    Public Sub Main()
        ' On Linux these are plain file names in the current folder.
        oPM = New cParManager
        oPM.ReadFromFile("C:\Param.txt")
        oCnM = New cCnManager
        oCnM.ReadFromFile("C:\Cn.txt")
        Application.Run(New Global.TransData.Main)
    End Sub

    ''' <summary>
    ''' Lists the top folder of the connection's server: one try, then ConnRetries more until one
    ''' succeeds, each written to the log when UseLog is set. Returns the file list, or why the
    ''' last try failed; bOK tells which.
    ''' </summary>
    Public Function LogIn(ByVal oCn As cConnection, ByRef bOK As Boolean) As String
        Dim intTry As Integer
        Dim sResult As String
        Dim oReq As Net.FtpWebRequest
        For intTry = 0 To CInt(oPM.Parameters("ConnRetries").Value)
            Try
                oReq = Net.WebRequest.Create("ftp://" & oCn.FTP & ":" & CStr(oCn.Port) & "/")
                oReq.Method = Net.WebRequestMethods.Ftp.ListDirectory
                oReq.Credentials = New Net.NetworkCredential(oCn.UserName, oCn.Password)
                oReq.UseBinary = (oCn.Transfer <> cConnection.cnTransfer.ASCII)
                oReq.UsePassive = (oCn.Connection <> cConnection.cnType.Active)
                Using oResp As Net.WebResponse = oReq.GetResponse()
                    sResult = New IO.StreamReader(oResp.GetResponseStream()).ReadToEnd()
                End Using
                bOK = True
            Catch ex As Exception
                sResult = ex.Message
                bOK = False
            End Try
            If oPM.Parameters("UseLog").Value Then
                Dim oLog As New cLog
                oLog.AddToLog("Log-in to " & oCn.FTP & ":" & CStr(oCn.Port) & " as " & oCn.UserName & ", try " & CStr(intTry + 1) & ": " & IIf(bOK, "OK", "failed"), "C:\FTPLog.txt")
            End If
            If bOK Then Exit For
        Next
        Return sResult
    End Function

    Public Function NumKeyOK(ByVal ASCIICode As Long, ByVal strText As String, ByVal intDecimals As Integer) As Boolean
        '
        '/* Returns whether an ASCIICode is allowed for a TextBox with numerical information.
        '/* When intDecimals=0 only integers are allowed, otherwise the TextBox accepts some decimals.
        '
        Dim strDecimalSep As String = Format(0.1, "").Substring(1, 1)   '/* Gets the decimal separator for the current computer */
        ' Either separator counts as already present, so once "." or "," is in the text no further
        ' separator key is accepted.
        Dim shtDot As Short = strText.IndexOf(".")                      '/* Position of an existing separator (-1 if none) */
        If shtDot = -1 Then shtDot = strText.IndexOf(",")

        Select Case ASCIICode
            Case 8  '/* BackSpace */
                Return True

            Case 13  '/* Intro */
                Return True

            Case 9  '/* Tab */
                Return True

            ' Keys.D0 to Keys.D9 are codes 48 to 57, the same as the ASCII digits "0" to "9".
            Case Keys.D0 To Keys.D9
                '/* Numeric key */
                Return True

            ' A separator is accepted only when it matches the computer's decimal separator,
            ' decimals are allowed, and none is present yet. For example, with "," as separator,
            ' "12,5" rejects a second ",".
            Case 44  '/* "," */
                If strDecimalSep = "," Then
                    If intDecimals > 0 Then
                        Return (shtDot = -1)
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If

            Case 46  '/* "." */
                If strDecimalSep = "." Then
                    If intDecimals > 0 Then
                        Return (shtDot = -1)
                    Else
                        Return False
                    End If
                Else
                    Return False
                End If

            ' This includes "-", so negative values cannot be typed.
            Case Else
                '/* Other keys are not allowed */
                Return False

        End Select

    End Function

End Module
