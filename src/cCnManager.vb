''' <summary>
''' Loads and saves the FTP connections as text blocks. A missing file, or an empty file name,
''' loads nothing.
''' </summary>
Public Class cCnManager
    ''' <summary>
    ''' The manager keeps this same list for its whole life, so changes made through Connections are
    ''' what WriteToFile saves.
    ''' </summary>
    Private mCnList As cCnList

    Public Event FinishedLoading()
    Public Sub New()
        mCnList = New cCnList
    End Sub
    Public ReadOnly Property Connections() As cCnList
        Get
            Return mCnList
        End Get
    End Property
    ''' <summary>
    ''' Reading appends to the list without clearing it, and the count returned includes connections
    ''' held before the call.
    ''' </summary>
    Public Function ReadFromFile(ByVal FileName As String) As Integer
        Dim Cn As cConnection
        Dim Scanner As IO.StreamReader
        Dim Line, sKey, sValue As String
        If FileName.Length > 0 Then
            ' Dir returns an empty string for a missing file, which skips both the read and the
            ' FinishedLoading event.
            If Dir(FileName).Length > 0 Then
                Try
                    Scanner = IO.File.OpenText(FileName)
                    Line = Scanner.ReadLine
                    Do Until IsNothing(Line)
                        ' Each line is "Key: Value"; the value is taken as written, spaces kept.
                        Line = Line.TrimStart(" "c)
                        If Line.StartsWith("{Begin Connection}") Then
                            ' A second Begin marker before an End drops the unfinished connection.
                            Cn = New cConnection
                        ElseIf Line.StartsWith("{End Connection}") Then
                            ' A connection is stored only when its End marker is read.
                            If Not IsNothing(Cn) Then
                                mCnList.Add(Cn.Name, Cn.FTP, Cn.Port, Cn.UserName, Cn.Password, Cn.Transfer, Cn.Connection, Cn.DefaultConnection)
                                Cn = Nothing
                            End If
                        ElseIf Line.IndexOf(":") > 0 And Not IsNothing(Cn) Then
                            sKey = Line.Substring(0, Line.IndexOf(":"))
                            ' Mid is one-based, so Length + 3 skips the key, the colon and one
                            ' space: for "Port: 21" the key has 4 characters and the value starts
                            ' at 7, giving "21".
                            sValue = Mid(Line, sKey.Length + 3)
                            Select Case sKey
                                Case "Name" : Cn.Name = sValue
                                Case "FTP" : Cn.FTP = sValue
                                ' A bad number here throws; the Catch shows the error and stops
                                ' reading, but connections already added stay in the list.
                                Case "Port" : Cn.Port = CInt(sValue)
                                Case "UserName" : Cn.UserName = sValue
                                Case "Password" : Cn.Password = sValue
                                Case "Transfer" : Cn.Transfer = CType(CByte(sValue), cConnection.cnTransfer)
                                Case "Connection" : Cn.Connection = CType(CByte(sValue), cConnection.cnType)
                                Case "Default" : Cn.DefaultConnection = CBool(sValue)
                            End Select
                        End If
                        Line = Scanner.ReadLine
                    Loop
                Catch ex As Exception
                    MsgBox("Error while reading the connections file! " & ex.Message, MsgBoxStyle.Exclamation, "TransData v1.00 (alpha)")
                Finally
                    ' Scanner is Nothing when the file could not be opened.
                    If Not Scanner Is Nothing Then Scanner.Close()
                End Try
                ' The event is raised after any read of an existing file, including one that
                ' stopped on an error.
                RaiseEvent FinishedLoading()
            End If
        End If
        Return mCnList.Count
    End Function
    ''' <summary>
    ''' The file is rewritten even for an empty list, so deleted connections stay deleted.
    ''' </summary>
    Public Function WriteToFile(ByVal FileName As String) As Integer
        Dim Scanner As IO.StreamWriter
        Dim C As cConnection
        Try
            Scanner = IO.File.CreateText(FileName)
            For Each C In mCnList
                With Scanner
                    .WriteLine("{Begin Connection}")
                    ' TrimStart removes the indent on reading, and ": " matches the offset
                    ' ReadFromFile uses to cut out the value.
                    .WriteLine("    Name: " & C.Name)
                    .WriteLine("    FTP: " & C.FTP)
                    .WriteLine("    Port: " & CStr(C.Port))
                    .WriteLine("    UserName: " & C.UserName)
                    .WriteLine("    Password: " & C.Password)
                    ' Enums are written as their byte numbers and Default as True or False, which
                    ' are the forms CByte and CBool read back.
                    .WriteLine("    Transfer: " & CStr(CByte(C.Transfer)))
                    .WriteLine("    Connection: " & CStr(CByte(C.Connection)))
                    .WriteLine("    Default: " & CStr(C.DefaultConnection))
                    .WriteLine("{End Connection}")
                End With
            Next
        Catch ex As Exception
            MsgBox("Error while writing connections to file! " & ex.Message, MsgBoxStyle.Exclamation, "TransData v1.00 (alpha)")
        Finally
            If Not Scanner Is Nothing Then Scanner.Close()
        End Try
        ' The count is returned even when writing failed.
        Return mCnList.Count
    End Function
End Class
