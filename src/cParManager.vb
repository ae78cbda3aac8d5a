''' <summary>
''' Loads and saves the program's parameter list as plain text blocks, and can rebuild it from
''' built-in defaults. ReadFromFile parses blocks into cParList, and WriteToFile emits the same
''' layout. FromScratch replaces the contents when the file name is empty or the file is missing.
''' FinishedLoading is raised after any read of an existing file, even one that stopped partway.
''' </summary>
Public Class cParManager
    Private mParList As cParList

    Public Event FinishedLoading()
    Public Sub New()
        mParList = New cParList
    End Sub
    Public Property Parameters() As cParList
        Get
            Return mParList
        End Get
        Set(ByVal Value As cParList)
            'allows for future descendant classes
        End Set
    End Property
    Public Function ReadFromFile(ByVal FileName As String) As Integer
        Dim Par As cParam
        Dim Scanner As IO.StreamReader
        Dim Line, sType As String
        ' An empty name or a missing file falls back to the defaults instead of reading.
        If FileName.Length > 0 Then
            If Dir(FileName).Length > 0 Then
                Line = " "
                Try
                    Scanner = IO.File.OpenText(FileName)
                    Line = Scanner.ReadLine
                    Do Until IsNothing(Line)
                        Line = Line.Trim(" "c)
                        ' Each trimmed line is classified by the first marker found, checked in
                        ' this order, anywhere in the line. Field lines only work after a begin
                        ' marker; otherwise Par is Nothing, and the assignment throws into the
                        ' general handler.
                        If Line.IndexOf("{Begin Parameter}") >= 0 Then
                            Par = New cParam
                        Else
                            If Line.IndexOf("Name:") >= 0 Then
                                Par.Name = Line.Substring(5)
                                Par.Name = Par.Name.Trim(" "c)
                            Else
                                If Line.IndexOf("Value:") >= 0 Then
                                    ' The value is kept as text, and the type tag decides how the
                                    ' Value getter converts it. So the order of the Value and Type
                                    ' lines does not matter.
                                    Par.Value = Line.Substring(6).Trim(" "c)
                                Else
                                    If Line.IndexOf("Type:") >= 0 Then
                                        sType = Line.Substring(5).Trim(" "c)
                                        ' Example: "    Type:  4" trims to "Type:  4".
                                        ' Substring(5) and Trim then give "4", and CByte casts it
                                        ' to parBoolean.
                                        Par.ParameterType = CType(CByte(sType), cParam.Type)
                                    Else
                                        If Line.IndexOf("{End Parameter}") >= 0 Then
                                            If Not IsNothing(Par) Then
                                                ' Add copies the fields into a new cParam keyed by
                                                ' Name. The list is not cleared first, so a name
                                                ' already present throws; reading then stops with a
                                                ' message, and earlier parameters stay in place.
                                                mParList.Add(Par)
                                                Par = Nothing
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                        Line = Scanner.ReadLine
                    Loop
                Catch eof As IO.EndOfStreamException
                Catch ex As Exception
                    MsgBox("Error while reading the connections file! " & ex.Message, MsgBoxStyle.Exclamation, "TransData v1.00 (alpha)")
                Finally
                    If Not Scanner Is Nothing Then
                        Scanner.Close()
                    End If
                End Try
                RaiseEvent FinishedLoading()
            Else
                Me.FromScratch()
            End If
        Else
            FromScratch()
        End If
    End Function
    Public Function WriteToFile(ByVal FileName As String) As Integer
        Dim Scanner As IO.StreamWriter
        Dim P As cParam
        ' An empty list writes nothing and leaves any existing file untouched. The returned count
        ' comes from the list, not from whether writing succeeded.
        If mParList.Count > 0 Then
            Try
                If Dir(FileName).Length > 0 Then IO.File.Delete(FileName)
                Scanner = IO.File.CreateText(FileName)
                For Each P In mParList
                    With Scanner
                        .WriteLine("{Begin Parameter}")
                        .WriteLine("    Name:  " & P.Name)
                        ' The value is written after type conversion, for example True for a
                        ' boolean. The reader keeps it as text and converts it again on the next
                        ' read.
                        .WriteLine("    Value: " & CStr(P.Value))
                        .WriteLine("    Type:  " & CStr(CByte(P.ParameterType)))
                        .WriteLine("{End Parameter}")
                    End With
                Next
            Catch ex As Exception
                MsgBox("Error while writing connections to file! " & ex.Message, MsgBoxStyle.Exclamation, "TransData v1.00 (alpha)")
            Finally
                If Not Scanner Is Nothing Then
                    Scanner.Close()
                End If
            End Try
        End If
        Return mParList.Count
    End Function
    ''' <summary>
    ''' Clears first so the default names, which are used as keys, cannot collide with loaded ones.
    ''' </summary>
    Public Sub FromScratch()
        mParList.Clear()
        mParList.Add("ConnRetries", 3, cParam.Type.parDecimal)
        mParList.Add("TransferRetries", 3, cParam.Type.parDecimal)
        mParList.Add("UseCRC", True, cParam.Type.parBoolean)
        mParList.Add("UseHsk", True, cParam.Type.parBoolean)
        mParList.Add("DisplayInfo", True, cParam.Type.parBoolean)
        mParList.Add("UseLog", True, cParam.Type.parBoolean)
        mParList.Add("LogStore", Start.eLog.el6Months, cParam.Type.parDecimal)
        mParList.Add("Protocol", Start.Protocol.epFTP, cParam.Type.parDecimal)
        mParList.Add("Trigger", Start.Trigger.etSchedule, cParam.Type.parDecimal)
        mParList.Add("DDP", "C:\", cParam.Type.parString)
        mParList.Add("ExternalApp", False, cParam.Type.parBoolean)
        mParList.Add("ExAppName", "NoName", cParam.Type.parString)
        mParList.Add("ExAppName1", "NoName", cParam.Type.parString)
    End Sub
End Class
