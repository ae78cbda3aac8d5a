''' <summary>
''' One saved FTP connection. cCnList holds connections by position, so two may share a name.
''' </summary>
Public Class cConnection
    ''' <summary>
    ''' A new connection has Nothing for its strings and 0 for Port, and Main's quick connection
    ''' keeps a Nothing Name.
    ''' </summary>
    Private mName, mFTP, mUserName, mPassword As String
    Private mPort As Integer
    ''' <summary>
    ''' Both enum fields start at 0, which matches neither member, so an unset connection is saved
    ''' as Transfer: 0 and Connection: 0.
    ''' </summary>
    Private mTransfer As cnTransfer
    Private mConnection As cnType
    Private mDefaultConnection As Boolean

    ''' <summary>
    ''' The enum numbers are what the connections file stores, and what Connect passes to Add.
    ''' </summary>
    Public Enum cnTransfer As Byte
        ''' <summary>
        ''' The Byte base type matches the CByte conversions that cCnManager uses when reading and
        ''' writing.
        ''' </summary>
        Binary = 1
        ASCII = 2
    End Enum
    Public Enum cnType As Byte
        Active = 1
        Passive = 2
    End Enum
    Public Property Name() As String
        Get
            Return mName
        End Get
        Set(ByVal Value As String)
            mName = Value
        End Set
    End Property
    Public Property FTP() As String
        Get
            Return mFTP
        End Get
        Set(ByVal Value As String)
            mFTP = Value
        End Set
    End Property
    ''' <summary>
    ''' Port takes any Integer; nothing here checks the 1 to 65535 range.
    ''' </summary>
    Public Property Port() As Integer
        Get
            Return mPort
        End Get
        Set(ByVal Value As Integer)
            mPort = Value
        End Set
    End Property
    Public Property UserName() As String
        Get
            Return mUserName
        End Get
        Set(ByVal Value As String)
            mUserName = Value
        End Set
    End Property
    ''' <summary>
    ''' The value is kept exactly as given, and the file round trip in ConnectTests keeps an inner
    ''' space.
    ''' </summary>
    Public Property Password() As String
        Get
            Return mPassword
        End Get
        Set(ByVal Value As String)
            mPassword = Value
        End Set
    End Property
    Public Property Transfer() As cnTransfer
        Get
            Return mTransfer
        End Get
        Set(ByVal Value As cnTransfer)
            mTransfer = Value
        End Set
    End Property
    Public Property Connection() As cnType
        Get
            Return mConnection
        End Get
        Set(ByVal Value As cnType)
            mConnection = Value
        End Set
    End Property
    ''' <summary>
    ''' The flag is only stored here; cCnManager saves it as True or False.
    ''' </summary>
    Public Property DefaultConnection() As Boolean
        Get
            Return mDefaultConnection
        End Get
        Set(ByVal Value As Boolean)
            mDefaultConnection = Value
        End Set
    End Property
End Class
