''' <summary>
''' Plain data record for one scheduled file transfer: the file name, its source and destination
''' paths, the direction and the scheduling fields. cTaskList keys tasks by FileName, and
''' cTaskManager writes each field to a text file, with the two enums as their Byte numbers.
''' </summary>
Public Class cTask
    Private mFileName, mSourcePath, mDestPath As String
    Private mDirection As tskDirection
    Private mSchedule As tskSchedule
    Private mWeekDays As Short
    Private mDateTime As Date

    ''' <summary>
    ''' Saved as 0 for Upload and 1 for Download.
    ''' </summary>
    Public Enum tskDirection As Byte
        Upload
        Download
    End Enum
    ''' <summary>
    ''' Saved as 0, 1 and 2 in declaration order.
    ''' </summary>
    Public Enum tskSchedule As Byte
        Daily
        SelectedWeekDays
        SpecificDateTime
    End Enum
    Public Property FileName() As String
        Get
            Return mFileName
        End Get
        Set(ByVal Value As String)
            ' Empty names are ignored, so the previous FileName, which is also the task's
            ' collection key, stays in place.
            If Value.Length > 0 Then mFileName = Value
        End Set
    End Property
    Public Property SourcePath() As String
        Get
            Return mSourcePath
        End Get
        Set(ByVal Value As String)
            mSourcePath = Value
        End Set
    End Property
    Public Property DestPath() As String
        Get
            Return mDestPath
        End Get
        Set(ByVal Value As String)
            mDestPath = Value
        End Set
    End Property
    Public Property Direction() As tskDirection
        Get
            Return mDirection
        End Get
        Set(ByVal Value As tskDirection)
            mDirection = Value
        End Set
    End Property

    Public Property Schedule() As tskSchedule
        Get
            Return mSchedule
        End Get
        Set(ByVal Value As tskSchedule)
            mSchedule = Value
        End Set
    End Property

    Public Property WeekDays() As Short
        Get
            Return mWeekDays
        End Get
        Set(ByVal Value As Short)
            mWeekDays = Value
        End Set
    End Property

    Public Property DateTime() As Date
        Get
            Return mDateTime
        End Get
        Set(ByVal Value As Date)
            mDateTime = Value
        End Set
    End Property
End Class
