''' <summary>
''' Keeps cTask objects in a Visual Basic Collection keyed by FileName and exposes zero-based
''' positions over the Collection's one-based ones. cTaskManager fills it while reading and
''' enumerates it while writing.
''' </summary>
Public Class cTaskList
    Implements System.Collections.IEnumerable
    Private mCol As Collection

    Public Sub New()
        mCol = New Collection
    End Sub
    ''' <summary>
    ''' When FileName is empty this adds nothing and returns Nothing. A FileName already used as a
    ''' key makes Collection.Add throw, so keys stay unique.
    ''' </summary>
    Public Overloads Function Add(ByVal FileName As String, ByVal SourcePath As String, ByVal DestPath As String, Optional ByVal Direction As cTask.tskDirection = cTask.tskDirection.Upload, Optional ByVal Schedule As cTask.tskSchedule = cTask.tskSchedule.Daily, Optional ByVal WeekDays As Short = 0, Optional ByVal DateTime As Date = #1/1/1601#) As cTask
        Dim objNewMember As cTask
        If FileName.Length > 0 Then
            objNewMember = New cTask
            With objNewMember
                .FileName = FileName
                .SourcePath = SourcePath
                .DestPath = DestPath
                .Direction = Direction
                .Schedule = Schedule
                .WeekDays = WeekDays
                .DateTime = DateTime
            End With
            mCol.Add(objNewMember, FileName)
        End If
        Return objNewMember
    End Function
    ''' <summary>
    ''' Stores the given instance itself, not a copy, so later changes to that cTask show through
    ''' the list. Renaming it afterwards does not change the key it was stored under.
    ''' </summary>
    Public Overloads Function Add(ByRef Task As cTask) As cTask
        mCol.Add(Task, Task.FileName)
        Return Task
    End Function
    Public Sub Remove(ByVal Name As String)
        mCol.Remove(Name)
    End Sub
    Public Sub Remove(ByVal Index As Integer)
        mCol.Remove(Index + 1)
    End Sub
    ''' <summary>
    ''' Removing position 1 once per original item empties the list; the loop bound is fixed when
    ''' the loop starts, so the shrinking count does not cut it short.
    ''' </summary>
    Public Function Clear()
        Dim i As Integer
        If mCol.Count > 0 Then
            For i = 1 To mCol.Count
                mCol.Remove(1)
            Next
        End If
    End Function
    Default Public ReadOnly Property Item(ByVal Index As Object) As cTask
        'used when referencing an element in the collection
        'Index contains either the index or key to the collection,
        'this is why it is declared as Object
        Get
            ' Numeric indexes are zero-based, so Item(0) reads Collection position 1. Anything
            ' else is looked up as a FileName key.
            If IsNumeric(Index) Then
                Item = mCol(Index + 1)
            Else
                Item = mCol(Index)
            End If

        End Get
    End Property
    Public ReadOnly Property Count() As Integer
        'used when retrieving the number of elements in the
        'collection. Syntax: Debug.Print x.Count
        Get
            Count = mCol.Count
        End Get
    End Property
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        GetEnumerator = mCol.GetEnumerator
    End Function
End Class
