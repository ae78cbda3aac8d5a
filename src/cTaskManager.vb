''' <summary>
''' Loads and saves scheduled transfer tasks as text blocks, one per cTask, in the same layout
''' pattern as the parameter file. ReadFromFile builds a cTask between begin and end markers and
''' adds it to cTaskList. WriteToFile writes every task, with enums as Byte numbers and the date in
''' the current culture's text form. Unlike the parameter reader, an empty name or a missing file
''' loads nothing and raises no event.
''' </summary>
Public Class cTaskManager
    Private mTaskList As cTaskList

    Public Event FinishedLoading()
    Public Sub New()
        mTaskList = New cTaskList
    End Sub
    Public Property Tasks() As cTaskList
        Get
            Return mTaskList
        End Get
        Set(ByVal Value As cTaskList)
            'allows for future descendant classes
        End Set
    End Property
    Public Function ReadFromFile(ByVal FileName As String) As Integer
        Dim Task As cTask
        Dim Scanner As IO.StreamReader
        Dim Line, sType As String
        ' Tasks are added to whatever the list already holds; nothing is cleared before reading.
        If FileName.Length > 0 Then
            If Dir(FileName).Length > 0 Then
                Line = " "
                Try
                    Scanner = IO.File.OpenText(FileName)
                    Line = Scanner.ReadLine
                    Do Until IsNothing(Line)
                        Line = Line.Trim(" "c)
                        ' Lines are trimmed and tested for a marker anywhere in the line, in this
                        ' order, and the first match wins. A field line that comes before any
                        ' begin marker throws, because Task is Nothing.
                        If Line.IndexOf("{Begin Task}") >= 0 Then
                            Task = New cTask
                        Else
                            If Line.IndexOf("FileName:") >= 0 Then
                                ' Each Substring length equals its marker's length, which assumes
                                ' the marker starts the trimmed line. For example, "FileName:
                                ' a.txt" leaves "    a.txt", which trims to "a.txt".
                                Task.FileName = Line.Substring(9).Trim(" "c)
                            Else
                                If Line.IndexOf("Source:") >= 0 Then
                                    Task.SourcePath = Line.Substring(7).Trim(" "c)
                                Else
                                    If Line.IndexOf("Destination:") >= 0 Then
                                        Task.DestPath = Line.Substring(12).Trim(" "c)
                                    Else
                                        If Line.IndexOf("Direction:") >= 0 Then
                                            sType = Line.Substring(10).Trim(" "c)
                                            ' Example: "Direction:   1" yields "1"; CByte gives 1,
                                            ' and the cast makes it Download.
                                            Task.Direction = CType(CByte(sType), cTask.tskDirection)
                                        Else
                                            If Line.IndexOf("Schedule:") >= 0 Then
                                                sType = Line.Substring(9).Trim(" "c)
                                                Task.Schedule = CType(CByte(sType), cTask.tskSchedule)
                                            Else
                                                If Line.IndexOf("WeekDays:") >= 0 Then
                                                    sType = Line.Substring(9).Trim(" "c)
                                                    Task.WeekDays = CShort(sType)
                                                Else
                                                    If Line.IndexOf("DateTime:") >= 0 Then
                                                        sType = Line.Substring(9).Trim(" "c)
                                                        ' CDate parses with the current culture, the same
                                                        ' one CStr used when the line was written.
                                                        Task.DateTime = CDate(sType)
                                                    Else
                                                        If Line.IndexOf("{End Task}") >= 0 Then
                                                            If Not IsNothing(Task) Then
                                                                ' Add stores this instance under its FileName. A
                                                                ' duplicate FileName throws, and the general handler
                                                                ' reports it and stops reading, keeping the earlier
                                                                ' tasks. Setting Task to Nothing lets a stray end
                                                                ' marker pass harmlessly.
                                                                mTaskList.Add(Task)
                                                                Task = Nothing
                                                            End If
                                                        End If
                                                    End If
                                                End If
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
                    ' Any parse or conversion error, such as a non-numeric Direction, ends the
                    ' whole read after the message. The stream is still closed in Finally.
                    MsgBox("Error while reading the connections file! " & ex.Message, MsgBoxStyle.Exclamation, "TransData v1.00 (alpha)")
                Finally
                    If Not Scanner Is Nothing Then
                        Scanner.Close()
                    End If
                End Try
                RaiseEvent FinishedLoading()
            End If
        End If
    End Function

    Public Function WriteToFile(ByVal FileName As String) As Integer
        Dim Scanner As IO.StreamWriter
        Dim T As cTask
        ' With no tasks nothing is written, and an existing file stays as it is.
        If mTaskList.Count > 0 Then
            Try
                ' Any old file is deleted and recreated, so the file holds exactly the current
                ' list.
                If Dir(FileName).Length > 0 Then IO.File.Delete(FileName)
                Scanner = IO.File.CreateText(FileName)
                For Each T In mTaskList
                    With Scanner
                        .WriteLine("{Begin Task}")
                        .WriteLine("    FileName:    " & T.FileName)
                        .WriteLine("    Source:      " & T.SourcePath)
                        .WriteLine("    Destination: " & T.DestPath)
                        .WriteLine("    Direction:   " & CStr(CByte(T.Direction)))
                        .WriteLine("    Schedule:    " & CStr(CByte(T.Schedule)))
                        .WriteLine("    WeekDays:    " & CStr(T.WeekDays))
                        .WriteLine("    DateTime:    " & CStr(T.DateTime))
                        .WriteLine("{End Task}")
                    End With
                Next
            Catch ex As Exception
                MsgBox("Error while writing tasks to file! " & ex.Message, MsgBoxStyle.Exclamation, "TransData v1.00 (alpha)")
            Finally
                If Not Scanner Is Nothing Then
                    Scanner.Close()
                End If
            End Try
        End If
        ' Returns the list count whether or not writing succeeded.
        Return mTaskList.Count
    End Function


End Class
